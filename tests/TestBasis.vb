' Shared set-up of the tests: a temporary folder for the program's files, the settings and module
' fields that the jobs read, and answers to the message boxes that the forms show.
Public MustInherit Class TestBasis
    Implements IDisposable

    Protected ReadOnly strTMP As String = Path.Combine(Path.GetTempPath(), "stempel-" & Guid.NewGuid.ToString("N"))
    Protected ReadOnly strPROG As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)
    Private ReadOnly strSTAMM As String = Path.Combine(strPROG, "QTMCLOCK10.xml")
    Private ReadOnly strSTAMMALT As String = File.ReadAllText(strSTAMM)
    Private ReadOnly qANTWORT As New Queue(Of String)
    Private WithEvents tmrANTWORT As New Timer With {.Interval = 50}
    ' Message boxes answered so far.
    Protected intBOXEN As Integer

    Protected Sub New()
        Directory.CreateDirectory(strTMP)
        File.Copy(Path.Combine(strPROG, "DBConfig.xml"), Path.Combine(strTMP, "DBConfig.xml"))
        strPcPROGPATH = strTMP
        QTMINI = strTMP & "\DBConfig.xml"
        DBPATH = strTMP & "\"
        strCLCKID = "T7"
        bolKALENDER = False
        With setX
            .CLCKID = "T7" : .LOCSVR = strTMP : .FTPSVR = "" : .FTPUSR = "" : .FTPPWD = ""
            .TRAMIN = "" : .FTPSTO = "" : .FTPSSH = "" : .FTPFPT = "" : .REVNR = "" : .USRLST = ""
        End With
    End Sub

    Friend Shared ReadOnly Property setX As Global.WindowsApplication1.My.MySettings
        Get
            Return Global.WindowsApplication1.My.MySettings.Default
        End Get
    End Property

    ''' <summary>The stand-in's master data, with LOCSVR pointing at the temporary folder.</summary>
    Protected Sub subSTAMMDATEN()
        File.WriteAllText(strSTAMM, strSTAMMALT.Replace("<LOCSVR>/tmp/</LOCSVR>", "<LOCSVR>" & strTMP & "/</LOCSVR>"))
    End Sub

    ''' <summary>Answers the next message boxes, in order, by clicking the button with that text.</summary>
    Protected Sub subANTWORTEN(ParamArray strTEXTE() As String)
        For Each strT As String In strTEXTE
            qANTWORT.Enqueue(strT)
        Next
        tmrANTWORT.Start()
    End Sub

    Private Sub tmrANTWORT_Tick(sender As Object, e As EventArgs) Handles tmrANTWORT.Tick
        For Each frmX As Form In Application.OpenForms.Cast(Of Form).ToList()
            If frmX.GetType.Name = "MessageBoxForm" AndAlso qANTWORT.Count > 0 Then
                Dim strT As String = qANTWORT.Dequeue()
                intBOXEN += 1
                frmX.Controls.OfType(Of Button).First(Function(b) b.Text = strT).PerformClick()
            End If
        Next
        If qANTWORT.Count = 0 Then tmrANTWORT.Stop()
    End Sub

    Protected Function funOFFEN(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).FirstOrDefault()
    End Function

    ''' <summary>Raises a control's Click, as a mouse click on a list row does.</summary>
    Protected Shared Sub subKLICK(ctlX As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctlX, {EventArgs.Empty})
    End Sub

    ''' <summary>Types one character into a box; True when its KeyPress handler swallows it.</summary>
    Protected Shared Function funGESPERRT(ctlX As Control, chrX As Char) As Boolean
        Dim eX As New KeyPressEventArgs(chrX)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctlX, {eX})
        Return eX.Handled
    End Function

    Protected Function funPROTOKOLL() As String
        Dim strDATEI As String = Path.Combine(strTMP, "PROTOKOLL.TXT")
        Return If(File.Exists(strDATEI), File.ReadAllText(strDATEI), "")
    End Function

    ''' <summary>The files in FILEOUT with their decrypted lines.</summary>
    Protected Function funAUSGABE() As Dictionary(Of String, String)
        Dim dicX As New Dictionary(Of String, String)
        Dim strORDNER As String = Path.Combine(strTMP, "FILEOUT")
        If Not Directory.Exists(strORDNER) Then Return dicX
        For Each strDATEI As String In Directory.GetFiles(strORDNER)
            Using aesX = Security.Cryptography.Aes.Create()
                aesX.Key = Text.Encoding.UTF8.GetBytes(strAESKEY)
                aesX.IV = Text.Encoding.UTF8.GetBytes(strAESIV)
                Dim bytX() As Byte = Convert.FromBase64String(File.ReadAllLines(strDATEI).Single())
                dicX(Path.GetFileName(strDATEI)) = Text.Encoding.UTF8.GetString(aesX.CreateDecryptor().TransformFinalBlock(bytX, 0, bytX.Length))
            End Using
        Next
        Return dicX
    End Function

    ''' <summary>Disposes every open form without raising its closing events.</summary>
    Protected Shared Sub subSCHLIESSEN()
        For Each frmX As Form In Application.OpenForms.Cast(Of Form).ToList()
            frmX.Dispose()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmrANTWORT.Stop()
        qANTWORT.Clear()
        subSCHLIESSEN()
        File.WriteAllText(strSTAMM, strSTAMMALT)
        Try
            DeleteSetting("MasterDB", "QTMCLOCK10", "DBPATH")
        Catch ex As Exception
        End Try
        Directory.Delete(strTMP, True)
    End Sub

End Class
