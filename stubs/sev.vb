' Stand-in for the maker's shared library "sev", which cannot be had here. It holds only the
' members that the program calls: settings kept as elements below an XML file's root, and the
' central configuration database, whose stand-in is the XML file <name>.xml in the program's
' folder (same element format).

Namespace sev

    ''' <summary>Stand-in: the program only creates it.</summary>
    Public Class Lock
    End Class

    Public Class x

        Private Shared Function funDOC(strFILE As String) As XmlDocument
            Dim xmlDOC As New XmlDocument
            xmlDOC.LoadXml(IO.File.ReadAllText(strFILE))
            Return xmlDOC
        End Function

        ''' <summary>Text of the element strKEY below the root of strFILE, "" when there is none.</summary>
        Public Shared Function GetXMLValue(strFILE As String, strKEY As String) As String
            Dim xmlNODE As XmlElement = funDOC(strFILE).DocumentElement(strKEY)
            If xmlNODE Is Nothing Then Return ""
            Return xmlNODE.InnerText
        End Function

        ''' <summary>Sets the element strKEY below the root of strFILE, adding it when missing, and saves.</summary>
        Public Shared Sub changeXMLValue(strFILE As String, strKEY As String, strVALUE As String)
            Dim xmlDOC As XmlDocument = funDOC(strFILE)
            Dim xmlNODE As XmlElement = xmlDOC.DocumentElement(strKEY)
            If xmlNODE Is Nothing Then xmlNODE = xmlDOC.DocumentElement.AppendChild(xmlDOC.CreateElement(strKEY))
            xmlNODE.InnerText = strVALUE
            xmlDOC.Save(strFILE)
        End Sub

        ''' <summary>Connection string of the central database strNAME: its data file in the program's folder.</summary>
        Public Shared Function DBMasterString(strNAME As String) As String
            Return "Data Source=" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, strNAME & ".xml")
        End Function

        ''' <summary>
        ''' Reads the value stored under strKEY from the data file that the connection's Data Source
        ''' names. bolFIRST marks the first read over a connection; the file is read on every call.
        ''' </summary>
        Public Shared Sub DBSelect(strKEY As String, ByRef strVALUE As String, conn As System.Data.OleDb.OleDbConnection, Optional bolFIRST As Boolean = False)
            For Each strTEIL As String In conn.ConnectionString.Split(";"c)
                If strTEIL.Trim.StartsWith("Data Source=", StringComparison.OrdinalIgnoreCase) Then
                    strVALUE = GetXMLValue(strTEIL.Trim.Substring(12), strKEY)
                End If
            Next
        End Sub

        ''' <summary>The value as it is stored; the stand-in stores it unchanged.</summary>
        Public Shared Function DBIn(strVALUE As String) As String
            Return strVALUE
        End Function

    End Class

End Namespace

Namespace sev.Update

    ''' <summary>Stand-in for the library's web updater: the program only creates it.</summary>
    Public Class framework
    End Class

End Namespace
