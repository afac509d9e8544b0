Imports System.Security.Cryptography
Imports WinSCP
Imports System.Management
Imports System.Threading
Imports System.IO
Imports System.Xml
Imports System.Data.OleDb

''' <summary>
''' Holds the terminal's shared settings as module fields, plus routines that fill them from the
''' central configuration database and set up the local punch database. importFromMasterDB reads
''' each value in turn over one connection, then derives DBPATH and QTMAKT and replaces the working
''' database with the bundled template. TestDateien replaces the database only when asked or when it
''' is missing, then stores DBPATH. The field defaults apply until import overwrites them.
''' </summary>
Module modGlobals
    Public TERMINAL As String
    Public DOMAIN As String
    Public LOCSVR As String = "\\svr-fs01\Daten\DB\"
    Public FTPSVR As String = ""
    Public FTPUSR As String = ""
    Public FTPPWD As String = ""
    Public TRAMIN As String = ""
    Public FTPSTO As String = ""
    Public USRLST As String = ""
    Public REVNR As String = ""
    Public FTPSSH As String = ""
    Public CLCKID As String = "D1"
    Public MSSpeed As Integer
    Public DBPATH As String = ""
    Public von, bis As Date
    Public QTMAKT As String = ""
    Public INIFILE As String = My.Application.Info.DirectoryPath & "\WindowsApplication1.exe.Config"
    Public QTMINI As String = My.Application.Info.DirectoryPath & "\DBConfig.xml"

    Public myLock As New sev.Lock
    Public MyWebUpdate As New sev.Update.framework


    ''' <summary>
    ''' Capitalises the first character and lowercases the rest. Empty input gives Right a length of
    ''' -1, which throws.
    ''' </summary>
    Function LCase_First(input As String) As String
        Return UCase(Left(input, 1)) & LCase(Right(input, Len(input) - 1))
    End Function

    ''' <summary>
    ''' Always deletes Zeiten.bak. Zeiten.mdb is replaced by the template from the program folder
    ''' when Clear is set or the file is missing. DBPATH is then written to the XML config and to
    ''' the registry through SaveSetting.
    ''' </summary>
    Public Sub TestDateien(ByVal Clear As Boolean)
        If System.IO.File.Exists(DBPATH & "Zeiten.bak") Then Kill(DBPATH & "Zeiten.bak")
        If Clear OrElse Not System.IO.File.Exists(DBPATH & "Zeiten.mdb") Then
            If System.IO.File.Exists(DBPATH & "Zeiten.mdb") Then Kill(DBPATH & "Zeiten.mdb")
            FileCopy(My.Application.Info.DirectoryPath & "\Zeiten.mdb", DBPATH & "Zeiten.mdb")
        End If

        sev.x.changeXMLValue(QTMINI, "DBPath", DBPATH)
        SaveSetting("MasterDB", "QTMCLOCK10", "DBPATH", DBPATH)
    End Sub


    Public Sub importFromMasterDB()
        Dim conn As New OleDbConnection(sev.x.DBMasterString("QTMCLOCK10"))
        Dim value As String = ""
        sev.x.DBSelect("CLCKID", value, conn, True)
        CLCKID = value
        sev.x.DBSelect("LOCSVR", value, conn)
        LOCSVR = value
        sev.x.DBSelect("FTPSVR", value, conn)
        FTPSVR = value
        sev.x.DBSelect("FTPUSR", value, conn)
        FTPUSR = value
        sev.x.DBSelect("FTPPWD", value, conn)
        FTPPWD = sev.x.DBIn(value)
        DecodePwd(FTPPWD)
        sev.x.DBSelect("TRAMIN", value, conn)
        TRAMIN = value
        sev.x.DBSelect("FTPSTO", value, conn)
        FTPSTO = value
        sev.x.DBSelect("REVNR", REVNR, conn)
        sev.x.DBSelect("FTPSSH", value, conn)
        FTPSSH = value
        sev.x.DBSelect("FTPFPT", value, conn)
        ' Keeps only the directory part, so a trailing backslash is added before file names are
        ' appended.
        DBPATH = System.IO.Path.GetDirectoryName(LOCSVR & JahrTB) & "\"
        ' The last two digits of the year followed by the zero-padded month, giving four
        ' characters.
        QTMAKT = Mid(Date.Now.Year, 3) & Format(Date.Now.Month, "00")
        If System.IO.File.Exists(DBPATH & "Zeiten.mdb") Then Kill(DBPATH & "Zeiten.mdb")
        FileCopy(My.Application.Info.DirectoryPath & "\Zeiten.mdb", DBPATH & "Zeiten.mdb")

    End Sub

    ''' <summary>
    ''' The table of the current year: the year as text, e.g. "2026".
    ''' </summary>
    Function JahrTB() As String
        Return CStr(Date.Now.Year)
    End Function

    ''' <summary>
    ''' Turns the two-digit code in which frmCONFIG stores the FTP password back into text, in
    ''' place: "1380" gives "Ab".
    ''' </summary>
    Public Sub DecodePwd(ByRef strPwd As String)
        ' The characters of codes 1 to 99 in order, as frmCONFIG.subCHR assigns them; 10 to 12 are unused.
        Const strZEICHEN As String = "vwxyzäöüß   ABCDEFGHIJKLMNOPQRSTUVWXYZÄÖÜ0123456789!""§$%&/()=?\{[]}*+~'#;:_,.-abcdefghijklmnopqrstu"
        Dim strTEXT As String = ""
        For intZ As Integer = 1 To Len(strPwd) Step 2
            strTEXT = strTEXT & Mid(strZEICHEN, CInt(Mid(strPwd, intZ, 2)), 1)
        Next
        strPwd = strTEXT
    End Sub

    Public Sub upgradeOldSettings()
        ' The default is written only when the key is empty, so an existing value is never
        ' overwritten.
        If sev.x.GetXMLValue(QTMINI, "EinAusZeiten") = "" Then
            sev.x.changeXMLValue(QTMINI, "EinAusZeiten", "64800")
        End If
    End Sub

End Module
