''' <summary>
''' Tests for importFromMasterDB, TestDateien, upgradeOldSettings and LCase_First, each run against
''' the temporary folder that TestBasis prepares. The import tests first write master data whose
''' LOCSVR points at that folder, so the copied settings and the punch database land there.
''' </summary>
Public Class GlobalsTests
    Inherits TestBasis

    <Fact>
    Public Sub ImportTakesTheMasterDataAndReplacesThePunchDatabase()
        subSTAMMDATEN()
        ' The import must replace this non-empty punch database, which is why its length is
        ' expected to be 0 afterwards.
        File.WriteAllText(strTMP & "/Zeiten.mdb", "alt")
        ' Cleared so that the later check proves the import sets DBPATH itself, to the folder with
        ' a backslash appended.
        DBPATH = ""
        importFromMasterDB()
        Assert.Equal({"D1", strTMP & "/", "ftp://localhost", "stempel", "Stempel1", "5", "/upload", "0", "1.0.0.0"},
                     {CLCKID, LOCSVR, FTPSVR, FTPUSR, FTPPWD, TRAMIN, FTPSTO, FTPSSH, REVNR})
        Assert.Equal(strTMP & "\", DBPATH)
        Assert.Equal(Format(Date.Now, "yyMM"), QTMAKT)
        Assert.Equal(0, New FileInfo(strTMP & "/Zeiten.mdb").Length)
    End Sub

    <Fact>
    Public Sub ImportWithoutPunchDatabaseCopiesTheTemplate()
        subSTAMMDATEN()
        importFromMasterDB()
        Assert.True(File.Exists(strTMP & "/Zeiten.mdb"))
    End Sub

    <Fact>
    Public Sub TestDateienReplacesOnlyWhenAskedOrMissingAndStoresThePath()
        File.WriteAllText(strTMP & "/Zeiten.bak", "bak")
        File.WriteAllText(strTMP & "/Zeiten.mdb", "alt")
        ' With False, an existing Zeiten.mdb is kept and Zeiten.bak is removed. True replaces the
        ' file, and a missing file is created even with False.
        TestDateien(False)
        Assert.False(File.Exists(strTMP & "/Zeiten.bak"))
        Assert.Equal("alt", File.ReadAllText(strTMP & "/Zeiten.mdb"))
        TestDateien(True)
        Assert.Equal(0, New FileInfo(strTMP & "/Zeiten.mdb").Length)
        File.Delete(strTMP & "/Zeiten.mdb")
        TestDateien(False)
        Assert.True(File.Exists(strTMP & "/Zeiten.mdb"))
        ' The path must be stored both in the settings file and in the registry value that
        ' TestBasis.Dispose deletes.
        Assert.Equal(DBPATH, sev.x.GetXMLValue(QTMINI, "DBPath"))
        Assert.Equal(DBPATH, GetSetting("MasterDB", "QTMCLOCK10", "DBPATH"))
    End Sub

    <Fact>
    Public Sub UpgradeWritesTheDefaultOnlyWhenEmptyAndLCaseFirstCapitalises()
        ' The first call writes the default 64800 into an empty EinAusZeiten, and the second must
        ' keep a value that is already set.
        upgradeOldSettings()
        Assert.Equal("64800", sev.x.GetXMLValue(QTMINI, "EinAusZeiten"))
        sev.x.changeXMLValue(QTMINI, "EinAusZeiten", "3600")
        upgradeOldSettings()
        Assert.Equal("3600", sev.x.GetXMLValue(QTMINI, "EinAusZeiten"))
        Assert.Equal("Meier", LCase_First("mEIER"))
    End Sub

End Class
