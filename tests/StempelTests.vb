''' <summary>
''' Tests frmStempel's load and its leave button. Load must replace the punch database, store DBPath
''' and the default EinAusZeiten, and take the clock ID and password list from the settings.
''' </summary>
Public Class StempelTests
    Inherits TestBasis

    <Fact>
    Public Sub StartPreparesTheTerminalAndOpensThePasswordGate()
        subSTAMMDATEN()
        File.WriteAllText(strTMP & "/Zeiten.mdb", "alt")
        setX.USRLST = "4711,1234|"
        Dim frmS As New frmStempel
        frmS.Show()

        Assert.Equal(0, New FileInfo(strTMP & "/Zeiten.mdb").Length)
        Assert.Equal(strTMP & "\", sev.x.GetXMLValue(QTMINI, "DBPath"))
        Assert.Equal("64800", sev.x.GetXMLValue(QTMINI, "EinAusZeiten"))
        Assert.Equal("T7", strCLCKID)
        Assert.Equal("4711,1234|", strUSRLST)
        Assert.Equal(strPROG, strPcPROGPATH)

        ' Load set the program folder, so it is pointed back at the temporary folder where the
        ' request file is written.
        strPcPROGPATH = strTMP
        Directory.CreateDirectory(strTMP & "/FILEIN")
        File.WriteAllLines(strTMP & "/FILEIN/URLAUB.TXT", {"4711|1|01.03.2027|1|02.03.2027|1|1|||||||5", "0815|1|01.04.2027|1|02.04.2027|1|1|||||||6"})
        frmS.txtPERSNR.Text = "4711"
        frmS.btnURLAUB.PerformClick()
        Assert.Equal("4711", strPcPERSNR)
        ' subURLAUB loads every line, not just this person's, so both requests' last column is
        ' present.
        Assert.Equal({"5", "6"}, lstUA14)
        Assert.NotNull(funOFFEN(Of frmKennwort)())

        funOFFEN(Of frmKennwort)().Dispose()
        ' An empty personnel number must show one box and open no gate.
        frmS.txtPERSNR.Text = ""
        subANTWORTEN("OK")
        frmS.btnURLAUB.PerformClick()
        Assert.Equal(1, intBOXEN)
        Assert.Null(funOFFEN(Of frmKennwort)())
    End Sub

End Class
