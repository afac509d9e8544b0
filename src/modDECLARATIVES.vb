''' <summary>
''' Fields that the forms share, the key filters of the input boxes, and the routines that write
''' the log, encrypt the request records for the server and load the server's answers on leave
''' requests into the parallel lists lstUA1 to lstUA14.
''' </summary>
Module modDECLARATIVES

    Public strPcERRMES As String
    Public strPcWOHER As String
    Public strPcINH As String
    Public strPcPROTTX As String
    Public strPcURLPWD As String
    Public strPcPNPWD As String
    Public strPcPERSNR As String
    Public strPcPERSON As String
    Public strPcPROGPATH As String
    Public strUSRLST As String
    Public strCLCKID As String
    Public lngPcOBJNR As Long
    Public bolKALENDER As Boolean

    ' One entry per request, one list per column of frmUrlaub's grid.
    Public lstUA1 As New List(Of String), lstUA2 As New List(Of String), lstUA3 As New List(Of String)
    Public lstUA4 As New List(Of String), lstUA5 As New List(Of String), lstUA6 As New List(Of String)
    Public lstUA7 As New List(Of String), lstUA8 As New List(Of String), lstUA9 As New List(Of String)
    Public lstUA10 As New List(Of String), lstUA11 As New List(Of String), lstUA12 As New List(Of String)
    Public lstUA13 As New List(Of String), lstUA14 As New List(Of String)

    ' One typed character: an upper-case letter or a digit, or Backspace ([\b] in a class).
    Public reALPHAGROSS As New System.Text.RegularExpressions.Regex("^[A-Z0-9\b]$")
    ' One typed digit, or Backspace.
    Public reNUMGANZ As New System.Text.RegularExpressions.Regex("^[0-9\b]$")

    ' AES-256 key and IV shared with the server that reads the request files.
    Public Const strAESKEY As String = "Q7mC1k10#Urlaub$Antrag&Stempel!2"
    Public Const strAESIV As String = "Stempeluhr#QTM10"

    ''' <summary>Encrypts strTEXT (UTF-8) with AES and returns it as one Base64 line.</summary>
    Public Function funENCRYP(strTEXT As String) As String
        Using aesX As System.Security.Cryptography.Aes = System.Security.Cryptography.Aes.Create()
            aesX.Key = System.Text.Encoding.UTF8.GetBytes(strAESKEY)
            aesX.IV = System.Text.Encoding.UTF8.GetBytes(strAESIV)
            Dim bytTEXT() As Byte = System.Text.Encoding.UTF8.GetBytes(strTEXT)
            Return Convert.ToBase64String(aesX.CreateEncryptor().TransformFinalBlock(bytTEXT, 0, bytTEXT.Length))
        End Using
    End Function

    ''' <summary>Appends strPcPROTTX as one line to PROTOKOLL.TXT in the program folder.</summary>
    Public Sub subPROTOKOLL()
        IO.File.AppendAllText(IO.Path.Combine(strPcPROGPATH, "PROTOKOLL.TXT"), strPcPROTTX & vbNewLine, System.Text.Encoding.Default)
    End Sub

    ''' <summary>The tablet flag that the configuration stores in the registry; "0" when unset.</summary>
    Public Function funRRGTABLET() As String
        Return GetSetting("MasterDB", "QTMCLOCK10", "TABLET", "0")
    End Function

    ''' <summary>
    ''' Loads the server's answers from FILEIN\URLAUB.TXT: one request a line, the 14 columns of
    ''' frmUrlaub's grid separated by "|". Without the file the lists stay empty.
    ''' </summary>
    Public Sub subURLAUB()
        Dim lstALLE() As List(Of String) = {lstUA1, lstUA2, lstUA3, lstUA4, lstUA5, lstUA6, lstUA7, lstUA8, lstUA9, lstUA10, lstUA11, lstUA12, lstUA13, lstUA14}
        Dim strDATEI As String = IO.Path.Combine(strPcPROGPATH, "FILEIN", "URLAUB.TXT")
        For Each lstX As List(Of String) In lstALLE
            lstX.Clear()
        Next
        If Not IO.File.Exists(strDATEI) Then Exit Sub
        For Each strZEILE As String In IO.File.ReadAllLines(strDATEI, System.Text.Encoding.Default)
            Dim strFELD() As String = strZEILE.Split("|"c)
            For intI As Integer = 0 To 13
                lstALLE(intI).Add(strFELD(intI))
            Next
        Next
    End Sub

End Module
