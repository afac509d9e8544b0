''' <summary>
''' Tests the password gate frmKennwort and the change form frmPersKennwort against strUSRLST, a
''' string of "persnr,password|" entries. Message boxes are answered through subANTWORTEN and
''' counted in intBOXEN. Success is judged by whether frmUrlaub ends up open.
''' </summary>
Public Class KennwortTests
    Inherits TestBasis

    ''' <summary>
    ''' Sets the list and the personnel number that the gate reads, then shows a fresh gate.
    ''' </summary>
    Private Function funGATE(strLISTE As String, strPN As String) As frmKennwort
        strUSRLST = strLISTE
        strPcPNPWD = strPN
        strPcPERSNR = strPN
        Dim frmK As New frmKennwort
        frmK.Show()
        Return frmK
    End Function

    <Fact>
    Public Sub KeypadAndRightPasswordOpenTheLeaveRequests()
        Dim frmK As frmKennwort = funGATE("0815,1|4711,1234567890|", "4711")
        ' Clicking the keys 1 to 9 and then 0 must append each digit in turn, building 1234567890.
        For Each btnX As Button In {frmK.cmd1, frmK.cmd2, frmK.cmd3, frmK.cmd4, frmK.cmd5, frmK.cmd6, frmK.cmd7, frmK.cmd8, frmK.cmd9, frmK.cmd0}
            btnX.PerformClick()
        Next
        Assert.Equal("1234567890", frmK.txtPWD.Text)
        frmK.btnOK.PerformClick()
        Assert.NotNull(funOFFEN(Of frmUrlaub)())
        Assert.Null(funOFFEN(Of frmKennwort)())
    End Sub

    <Fact>
    Public Sub WrongPasswordOrUnknownPersonOpensNothing()
        Dim frmK As frmKennwort = funGATE("4711,1234|", "4711")
        frmK.txtPWD.Text = "1235"
        subANTWORTEN("OK", "OK", "OK")
        frmK.btnOK.PerformClick()
        strPcPNPWD = "0815"
        frmK.txtPWD.Text = "1234"
        frmK.btnOK.PerformClick()
        ' 471 is a prefix of 4711 and must not match that entry, so this is the third failure,
        ' each one answered by a single box.
        strPcPNPWD = "471"
        frmK.btnOK.PerformClick()
        Assert.Equal(3, intBOXEN)
        Assert.Null(funOFFEN(Of frmUrlaub)())
    End Sub

    <Fact>
    Public Sub ResetCodesRemoveOnePasswordOrAll()
        Dim frmK As frmKennwort = funGATE("14711,1|4711,1234|0815,9999|", "4711")
        ' Today's date as yyyyMMdd acts as a reset code for the current person only. 4711's entry
        ' goes, while 14711, whose number ends in 4711, and 0815 stay.
        frmK.txtPWD.Text = Format(Today, "yyyyMMdd")
        subANTWORTEN("OK")
        frmK.butAEND.PerformClick()
        Assert.DoesNotContain("|4711,", setX.USRLST)
        Assert.Contains("14711,1|", setX.USRLST)
        Assert.Contains("0815,9999|", setX.USRLST)
        Assert.NotNull(funOFFEN(Of frmPersKennwort)())
        Assert.Contains("Kennwort gelöscht für Pers.-Nr. 4711", funPROTOKOLL())

        frmK = funGATE(strUSRLST, "0815")
        ' The date followed by 9999 must empty the whole list. Across both resets exactly two
        ' boxes are answered.
        frmK.txtPWD.Text = Format(Today, "yyyyMMdd") & "9999"
        subANTWORTEN("OK")
        frmK.butAEND.PerformClick()
        Assert.Equal("", setX.USRLST)
        Assert.Equal(2, intBOXEN)
    End Sub

    ''' <summary>
    ''' Fills the old, new and confirmation passwords, queues the answers and clicks OK. It then
    ''' reports whether frmUrlaub opened, and closes every form so that the next call starts clean.
    ''' </summary>
    Private Function funAENDERN(strALT As String, strNEU As String, strCON As String, ParamArray strANTWORT() As String) As Boolean
        Dim frmP As New frmPersKennwort
        frmP.Show()
        frmP.txtPWDALT.Text = strALT
        frmP.txtPWDNEU.Text = strNEU
        frmP.txtPWDCON.Text = strCON
        subANTWORTEN(strANTWORT)
        frmP.btnOK.PerformClick()
        Dim bolOFFEN As Boolean = funOFFEN(Of frmUrlaub)() IsNot Nothing
        subSCHLIESSEN()
        Return bolOFFEN
    End Function

    <Fact>
    Public Sub PasswordChangeAddsAPersonOrReplacesTheOldPassword()
        strUSRLST = "0815,9999|"
        strPcPNPWD = "4711"
        ' 4711 has no entry yet, so an empty old password adds one at the end of the list.
        Assert.True(funAENDERN("", "2468", "2468", "Yes"))
        Assert.Equal("0815,9999|4711,2468|", setX.USRLST)
        Assert.Contains("Kennwortänderung gestartet", funPROTOKOLL())
        Assert.True(funAENDERN("2468", "1357", "1357", "Yes"))
        Assert.Equal("0815,9999|4711,1357|", setX.USRLST)
        ' An entry for 14711 with the same password is put in front, to check that only the exact
        ' number's entry is replaced.
        strUSRLST = "14711,1357|" & strUSRLST
        Assert.True(funAENDERN("1357", "8642", "8642", "Yes"))
        Assert.Equal("14711,1357|0815,9999|4711,8642|", setX.USRLST)
    End Sub

    <Fact>
    Public Sub WrongOldShortOrMismatchedPasswordChangesNothing()
        strUSRLST = "4711,2468|"
        strPcPNPWD = "4711"
        ' A wrong old password, a three-digit new one and a mismatched confirmation each fail. The
        ' first needs two answers, so four boxes in all, and neither the list nor the stored
        ' setting changes.
        Assert.False(funAENDERN("1111", "1357", "1357", "Yes", "OK"))
        Assert.False(funAENDERN("2468", "135", "135", "OK"))
        Assert.False(funAENDERN("2468", "1357", "1358", "OK"))
        Assert.Equal(4, intBOXEN)
        Assert.Equal("4711,2468|", strUSRLST)
        Assert.Equal("", setX.USRLST)
    End Sub

End Class
