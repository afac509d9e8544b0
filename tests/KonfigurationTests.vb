''' <summary>
''' Tests that frmCONFIG shows the stored settings and writes the edited ones back to My.Settings on
''' OK, and that it stores nothing without a clock ID or target folder. It also checks that the key
''' filters of frmCONFIG and frmPersKennwort let only their characters through.
''' </summary>
Public Class KonfigurationTests
    Inherits TestBasis

    <Fact>
    Public Sub ConfigurationShowsAndSavesTheSettings()
        ' The stored FTP password and the text shown in tbx08 differ in form in both directions,
        ' so only the exact pairs are checked.
        setX.FTPPWD = "1380"
        setX.FTPSSH = "1"
        Dim frmC As New frmCONFIG
        frmC.Show()
        Assert.Equal("Ab", frmC.tbx08.Text)
        Assert.True(frmC.chkSFTP.Checked)
        Assert.Equal("5", frmC.txtMIN.Text)

        frmC.tbx01.Text = "D2"
        frmC.tbx06.Text = "ftp://localhost"
        frmC.tbx07.Text = "stempel"
        frmC.tbx08.Text = "Zv1"
        frmC.tbx09.Text = "/ein"
        frmC.txt10.Text = "ab:cd"
        frmC.chkSFTP.Checked = False
        frmC.btnOK.PerformClick()
        Assert.Equal({"D2", strTMP, "ftp://localhost", "stempel", "380143", "/ein", "0", "ab:cd", "5"},
                     {setX.CLCKID, setX.LOCSVR, setX.FTPSVR, setX.FTPUSR, setX.FTPPWD, setX.FTPSTO, setX.FTPSSH, setX.FTPFPT, setX.TRAMIN})
        ' On save, REVNR takes the program's own assembly version.
        Assert.Equal(Global.WindowsApplication1.My.MyProject.Application.Info.Version.ToString, setX.REVNR)

        frmC.chkSFTP.Checked = True
        frmC.btnOK.PerformClick()
        Assert.Equal("1", setX.FTPSSH)
    End Sub

    <Fact>
    Public Sub ConfigurationWithoutClockIdOrTargetStoresNothing()
        Dim frmC As New frmCONFIG
        frmC.Show()
        ' The first OK lacks a clock ID and the second lacks tbx04. Each shows one box, and the
        ' settings keep the values that TestBasis set.
        frmC.tbx01.Text = ""
        frmC.tbx09.Text = "/ein"
        subANTWORTEN("OK", "OK")
        frmC.btnOK.PerformClick()
        frmC.tbx01.Text = "D2"
        frmC.tbx04.Text = ""
        frmC.btnOK.PerformClick()
        Assert.Equal(2, intBOXEN)
        Assert.Equal({"T7", strTMP, ""}, {setX.CLCKID, setX.LOCSVR, setX.FTPSTO})
        frmC.tbx04.Text = strTMP
    End Sub

    <Fact>
    Public Sub KeyFiltersLetOnlyTheirCharactersThrough()
        Dim frmC As New frmCONFIG
        Dim frmP As New frmPersKennwort
        ' In tbx01, D, 7 and Backspace pass, while a lower-case letter, an umlaut and a hyphen are
        ' swallowed. The new-password box takes only digits and Backspace.
        Assert.Equal({False, False, False, True, True, True},
                     ("D7" & ChrW(8) & "dÄ-").Select(Function(c) funGESPERRT(frmC.tbx01, c)))
        Assert.Equal({False, False, True},
                     ("5" & ChrW(8) & "A").Select(Function(c) funGESPERRT(frmP.txtPWDNEU, c)))
    End Sub

End Class
