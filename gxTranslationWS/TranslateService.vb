''' <summary>
''' Client of the English to German translation web service (SOAP, document/literal, namespace
''' urn:Translate); its address is the setting ServiceUrl.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code"),
 WebServiceBindingAttribute(Name:="TranslateServiceSoap", [Namespace]:="urn:Translate")>
Public Class TranslateService
    Inherits SoapHttpClientProtocol

    Public Sub New()
        Me.Url = My.Settings.ServiceUrl
    End Sub

    <SoapDocumentMethodAttribute("urn:Translate/Translate", RequestNamespace:="urn:Translate", ResponseNamespace:="urn:Translate")>
    Public Function Translate(ByVal Text As String) As String
        Return CStr(Me.Invoke("Translate", New Object() {Text})(0))
    End Function

End Class

''' <summary>
''' English to German translation for the Tagger.
''' </summary>
Public Class myAPI

    ''' <summary>
    ''' The German text, or the reason when the service can't be reached.
    ''' </summary>
    Public Function TranslateUKDE(ByVal text As String) As String
        Try
            Return New TranslateService().Translate(text)
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

End Class
