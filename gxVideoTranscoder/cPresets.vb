''' <summary>
''' Converts a tag-per-line presets.xml into a flat presets.cfg and reads that cfg back as a list of
''' mPreset values. Each preset is stored as five lines in the cfg: name, label, params, extension
''' and category. ReadXML and WriteXMLToCFG depend on that shared order. ReadXML needs presets.cfg
''' to exist, which WriteXMLToCFG can produce from the XML.
''' </summary>
Public Class cPresets

    Public Structure mPreset
        Dim Label As String
        Dim Params As String
        Dim Extension As String
        Dim Category As String
        Dim sName As String

    End Structure
    Public m_Presets As List(Of mPreset)

    ''' <summary>
    ''' Each pass of the loop takes five consecutive lines as one preset. If the file ends partway
    ''' through a group, ReadLine returns Nothing for the remaining fields of that preset.
    ''' </summary>
    Public Function ReadXML() As List(Of mPreset)
        Dim sName As String = ""
        Dim sLabel As String = ""
        Dim sParams As String = ""
        Dim sExtension As String = ""
        Dim sCategory As String = ""
        Dim m_Presets As New List(Of mPreset)
        Dim oPreset As mPreset
        Dim sr As IO.StreamReader
        sr = New IO.StreamReader(My.Application.Info.DirectoryPath & "\Presets\presets.cfg")
        Do While Not sr.EndOfStream
            oPreset = New mPreset
            oPreset.sName = sr.ReadLine
            oPreset.Label = sr.ReadLine
            oPreset.Params = sr.ReadLine
            oPreset.Extension = sr.ReadLine
            oPreset.Category = sr.ReadLine
            m_Presets.Add(oPreset)
        Loop
        sr.Close()
        Return m_Presets
    End Function
    Public Sub WriteXMLToCFG()
        ' The converted lines are collected in memory, and presets.cfg is replaced only once the
        ' whole conversion has finished.
        Dim srdr = New IO.StreamReader(My.Application.Info.DirectoryPath & "\Presets\presets.xml")
        Dim swtr As New IO.StringWriter
        Try
            Dim name As String
            Dim label As String
            Dim params As String
            Dim extension As String
            Dim category As String

            ' Two lines are consumed before the records begin, and the loop then expects each
            ' record to start on a line holding its opening tag.
            name = srdr.ReadLine 'Ignore the first line
            label = srdr.ReadLine
            Do While Not srdr.EndOfStream
                name = srdr.ReadLine
                ' The closing root line ends the conversion. Without it, the loop runs until the
                ' end of the stream.
                If name = "</presets>" Then Exit Do
                label = srdr.ReadLine
                params = srdr.ReadLine
                extension = srdr.ReadLine
                category = srdr.ReadLine
                ' The sixth line of each record is its closing tag, so every source record must
                ' span exactly six lines.
                srdr.ReadLine()
                ' The tag is reduced to its bare name, for example "<hd720>" becomes "hd720".
                name = name.Replace("<", "")
                name = name.Replace(">", "")
                name = name.Trim
                label = label.Replace("<label>", "")
                label = label.Replace("</label>", "")
                label = label.Trim
                params = params.Replace("<params>", "")
                params = params.Replace("</params>", "")
                params = params.Trim
                extension = extension.Replace("<extension>", "")
                extension = extension.Replace("</extension>", "")
                extension = extension.Trim
                category = category.Replace("<category>", "")
                category = category.Replace("</category>", "")
                category = category.Trim
                ' These writes must keep the same order that ReadXML reads the fields in.
                swtr.WriteLine(name)
                swtr.WriteLine(label)
                swtr.WriteLine(params)
                swtr.WriteLine(extension)
                swtr.WriteLine(category)

            Loop

        Finally
            srdr.Close()
        End Try
        IO.File.WriteAllText(My.Application.Info.DirectoryPath & "\Presets\presets.cfg", swtr.ToString)
        swtr.Close()
    End Sub
End Class
