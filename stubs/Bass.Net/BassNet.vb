' Stand-in for Un4seen's Bass.Net (not to be had here): an audio engine with no sound device.
Namespace Un4seen.Bass

    Partial Public NotInheritable Class BassNet

        ''' <summary>
        ''' Registration of the engine. The stand-in keeps no key and grants nothing.
        ''' </summary>
        Public Shared Sub Registration(ByVal eMail As String, ByVal registrationKey As String)
        End Sub

    End Class

End Namespace
