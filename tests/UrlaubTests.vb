''' <summary>
''' Tests frmUrlaub with three requests from FILEIN\URLAUB.TXT, two of them for 4711. It covers the
''' list, the fields a row fills, and filing, read confirmation and withdrawal, whose encrypted
''' records funAUSGABE decrypts from FILEOUT. It also covers the calendar.
''' </summary>
Public Class UrlaubTests
    Inherits TestBasis

    Private Function funURLAUB() As frmUrlaub
        Directory.CreateDirectory(strTMP & "/FILEIN")
        File.WriteAllLines(strTMP & "/FILEIN/URLAUB.TXT", {
            "4711|1|01.03.2027|1|02.03.2027|2|2|20.12.2026|||||Umzug|5",
            "0815|3|01.04.2027|1|02.04.2027|1|1|20.12.2026|||||Reise|6",
            "4711|3|01.05.2027|2|03.05.2027|1|3|20.12.2026|21.12.2026|22.12.2026|||Ausgleich|7"})
        strPcPERSNR = "4711"
        strPcPERSON = "4711"
        subURLAUB()
        Dim frmU As New frmUrlaub
        frmU.Show()
        Return frmU
    End Function

    ''' <summary>
    ''' Selects only the row whose fourteenth column holds the given number, then raises Click so
    ''' that the form reads the selection as it would after a mouse click.
    ''' </summary>
    Private Shared Sub subZEILE(frmU As frmUrlaub, strLFDNR As String)
        For Each lvwX As ListViewItem In frmU.lvwANTRAG.Items
            lvwX.Selected = lvwX.SubItems(13).Text = strLFDNR
        Next
        subKLICK(frmU.lvwANTRAG)
    End Sub

    <Fact>
    Public Sub ListShowsThePersonsRequestsAndARowFillsTheFields()
        Dim frmU As frmUrlaub = funURLAUB()
        Assert.Equal("4711", frmU.txtPNNR.Text)
        ' Each row is joined back into its source line and sorted, so the check does not depend on
        ' display order; only 4711's two requests may appear.
        Dim strZEILEN = frmU.lvwANTRAG.Items.Cast(Of ListViewItem).Select(Function(l) String.Join("|", l.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).OrderBy(Function(s) s)
        Assert.Equal({"4711|1|01.03.2027|1|02.03.2027|2|2|20.12.2026|||||Umzug|5",
                      "4711|3|01.05.2027|2|03.05.2027|1|3|20.12.2026|21.12.2026|22.12.2026|||Ausgleich|7"}, strZEILEN)

        subZEILE(frmU, "5")
        Assert.Equal({"5", "01.03.2027", "02.03.2027", "Umzug"}, {frmU.txtLFDNR.Text, frmU.txtVONDAT.Text, frmU.txtBISDAT.Text, frmU.txtBEMERK.Text})
        ' Request 5 holds 1, 2 and 2 in the fourth, sixth and seventh columns, giving chkVONGANZ,
        ' chkBISHALB and rbtSONDER. Request 7 holds 2, 1 and 3, giving chkVONHALB, chkBISGANZ and
        ' rbtUEBERST.
        Assert.True(frmU.chkVONGANZ.Checked And frmU.chkBISHALB.Checked And frmU.rbtSONDER.Checked)
        Assert.False(frmU.txtVONDAT.Enabled Or frmU.rbtTARIF.Enabled Or frmU.txtBEMERK.Enabled)
        Assert.False(frmU.btnGELESEN.Enabled)

        subZEILE(frmU, "7")
        Assert.True(frmU.chkVONHALB.Checked And frmU.chkBISGANZ.Checked And frmU.rbtUEBERST.Checked)
        ' Read confirmation is offered for request 7 but not request 5, and selecting request 5
        ' again turns it off.
        Assert.True(frmU.btnGELESEN.Enabled)
        subZEILE(frmU, "5")
        Assert.False(frmU.btnGELESEN.Enabled)
    End Sub

    <Fact>
    Public Sub FilingWritesTheEncryptedRequestAndTheLog()
        Dim frmU As frmUrlaub = funURLAUB()
        ' The short date 1.3.2027 must come back with a two-digit day and month in the record.
        frmU.txtVONDAT.Text = "1.3.2027"
        frmU.txtBISDAT.Text = "02.03.2027"
        frmU.chkBISHALB.Checked = True
        frmU.rbtSONDER.Checked = True
        frmU.txtBEMERK.Text = "Umzug"
        subANTWORTEN("Yes", "OK")
        frmU.btnNEU.PerformClick()
        Dim dicX = funAUSGABE()
        ' The file name is the clock ID followed by two six-digit groups, with .UAN for a new
        ' request.
        Assert.Matches("^T7_\d{6}_\d{6}\.UAN$", dicX.Keys.Single())
        ' The record is framed by "|" with an empty first field, and the same text is logged. The
        ' form closes after filing.
        Assert.Equal("|4711|8010|01.03.2027|02.03.2027|1|2|Umzug|2|", dicX.Values.Single())
        Assert.Contains("Urlaubsantrag: |4711|8010|01.03.2027|02.03.2027|1|2|Umzug|2|", funPROTOKOLL())
        Assert.Null(funOFFEN(Of frmUrlaub)())
    End Sub

    <Fact>
    Public Sub FilingWithAnInvalidDateWritesNothing()
        Dim frmU As frmUrlaub = funURLAUB()
        ' 31 February is rejected with one box, and neither FILEOUT nor the log is written.
        frmU.txtVONDAT.Text = "31.02.2027"
        frmU.txtBISDAT.Text = "02.03.2027"
        subANTWORTEN("OK")
        frmU.btnNEU.PerformClick()
        Assert.Equal(1, intBOXEN)
        Assert.Empty(funAUSGABE())
        Assert.Equal("", funPROTOKOLL())

        ' A plain file named FILEOUT takes the place of the output folder, so after the Yes the
        ' writing fails with an error box. That makes three boxes in all, and the form stays open.
        File.WriteAllText(strTMP & "/FILEOUT", "")
        frmU.txtVONDAT.Text = "01.03.2027"
        subANTWORTEN("Yes", "OK")
        frmU.btnNEU.PerformClick()
        Assert.Equal(3, intBOXEN)
        Assert.NotNull(funOFFEN(Of frmUrlaub)())
    End Sub

    <Fact>
    Public Sub ReadConfirmationNeedsARequestAndWritesStatus8()
        Dim frmU As frmUrlaub = funURLAUB()
        ' Forced on with no row selected, the button must refuse with a single box and write
        ' nothing.
        frmU.btnGELESEN.Enabled = True
        subANTWORTEN("OK")
        frmU.btnGELESEN.PerformClick()
        Assert.Equal(1, intBOXEN)
        Assert.Empty(funAUSGABE())

        subZEILE(frmU, "7")
        subANTWORTEN("Yes", "OK")
        frmU.btnGELESEN.PerformClick()
        Dim dicX = funAUSGABE()
        Assert.EndsWith(".UAS", dicX.Keys.Single())
        ' A read confirmation carries the request's number first and status 8, and goes to a .UAS
        ' file.
        Assert.Equal("7|4711|8050|01.05.2027|03.05.2027|2|1|Ausgleich|8|3|", dicX.Values.Single())
        Assert.Contains("Urlaubsantrag: 4711", funPROTOKOLL())
    End Sub

    <Fact>
    Public Sub WithdrawalWritesStatus9()
        Dim frmU As frmUrlaub = funURLAUB()
        subZEILE(frmU, "5")
        ' The file named FILEOUT makes this first withdrawal fail after two boxes. Once it is
        ' removed, the second attempt writes status 9 to a .UAN file.
        File.WriteAllText(strTMP & "/FILEOUT", "")
        subANTWORTEN("Yes", "OK")
        frmU.btnLOESCH.PerformClick()
        Assert.Equal(2, intBOXEN)
        File.Delete(strTMP & "/FILEOUT")
        subANTWORTEN("Yes", "OK")
        frmU.btnLOESCH.PerformClick()
        Dim dicX = funAUSGABE()
        Assert.EndsWith(".UAN", dicX.Keys.Single())
        Assert.Equal("|4711|8060|01.03.2027|02.03.2027|1|2|Umzug|9|2|", dicX.Values.Single())
    End Sub

    <Fact>
    Public Sub CalendarFillsTheFocusedDateBoxAndTheButtonsSwitchViews()
        Dim frmU As frmUrlaub = funURLAUB()
        frmU.btnCAL.PerformClick()
        Assert.True(frmU.CAL01.Visible And Not frmU.lvwANTRAG.Visible)
        frmU.btnCAL.PerformClick()
        Assert.True(frmU.lvwANTRAG.Visible And Not frmU.CAL01.Visible)

        subZEILE(frmU, "7")
        ' New input clears the fields, selects rbtTARIF, enables the inputs and switches to the
        ' calendar.
        frmU.btnINPUT.PerformClick()
        Assert.Equal({"", "", "", "Kalender aus"}, {frmU.txtVONDAT.Text, frmU.txtBEMERK.Text, frmU.txtLFDNR.Text, frmU.btnCAL.Text})
        Assert.True(frmU.rbtTARIF.Checked And frmU.CAL01.Visible And Not frmU.lvwANTRAG.Visible)
        Assert.True(frmU.txtVONDAT.Enabled And frmU.chkBISHALB.Enabled And frmU.rbtSONDER.Enabled And frmU.txtBEMERK.Enabled)
        Assert.False(frmU.btnGELESEN.Enabled)

        frmU.CAL01.SetDate(#3/1/2027#)
        Assert.Equal("01.03.2027", frmU.txtVONDAT.Text)
        ' A picked date goes into whichever date box has focus, while the from date keeps its
        ' value.
        frmU.txtBISDAT.Focus()
        frmU.CAL01.SetDate(#3/5/2027#)
        Assert.Equal("05.03.2027", frmU.txtBISDAT.Text)
        Assert.Equal("01.03.2027", frmU.txtVONDAT.Text)
    End Sub

End Class
