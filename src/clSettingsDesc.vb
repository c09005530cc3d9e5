''' <summary>
''' Keeps the COM port settings of uctlModBusParam in settings.xml in the program's folder.
''' </summary>
Public Class clSettingsDesc

    ''' <summary>
    ''' The stored settings; parity, baud rate and mode are the combo indexes as text.
    ''' </summary>
    Public Class T_INI_XML_DESC
        Public Parity As String
        Public Baudrate As String
        Public Address As String
        Public ComPort As String
        Public Mode As String
    End Class

    Public iniXmlDesc As New T_INI_XML_DESC
    Public oldIniXmlDesc As New T_INI_XML_DESC

    Private ReadOnly xmlFilePath As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "settings.xml")

    ''' <summary>
    ''' Fills iniXmlDesc from settings.xml; False where there is none or it cannot be read.
    ''' </summary>
    Public Function readXmlFile() As Boolean
        Try
            Using stream As New IO.FileStream(xmlFilePath, IO.FileMode.Open, IO.FileAccess.Read)
                iniXmlDesc = CType(New Xml.Serialization.XmlSerializer(GetType(T_INI_XML_DESC)).Deserialize(stream), T_INI_XML_DESC)
            End Using
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes iniXmlDesc to settings.xml; False where the file cannot be written.
    ''' </summary>
    Public Function saveXmlFile() As Boolean
        Try
            Using stream As New IO.FileStream(xmlFilePath, IO.FileMode.Create, IO.FileAccess.Write)
                Call New Xml.Serialization.XmlSerializer(GetType(T_INI_XML_DESC)).Serialize(stream, iniXmlDesc)
            End Using
            Return True
        Catch
            Return False
        End Try
    End Function

End Class
