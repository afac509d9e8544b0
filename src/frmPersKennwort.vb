''' <summary>
''' Lets a user change their password in strUSRLST, a list of "name,password|" entries that is saved
''' to the application settings, with the user name taken from strPcPNPWD. Each text box's GotFocus
''' handler stores its name in the shared strPcWOHER, so the on-screen digit buttons and the clear
''' button act on whichever box was focused last. OK validates the new password, asks for
''' confirmation, checks the old password only when the user already has an entry, then rewrites or
''' appends that entry, saves the settings and opens frmUrlaub.
''' </summary>
Public Class frmPersKennwort
    Private Sub btnCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCANCEL.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' Rejects an empty field, a confirmation that differs, or fewer than 4 characters:
            ' "123"/"123" fails, while "1234"/"1234" passes.
            If txtPWDNEU.Text = "" Or txtPWDCON.Text = "" Or txtPWDNEU.Text <> txtPWDCON.Text Or Len(txtPWDNEU.Text) < 4 Then
                strPcERRMES = "QTMCLK10/Bitte geben Sie ein gültiges Kennwort ein und bestätigen dies!"
                MessageBox.Show(strPcERRMES)
                Exit Sub
            End If
            strPcERRMES = "QTMCLK10/Möchten Sie jetzt das Kennwort ändern?"
            If MessageBox.Show(strPcERRMES, "Bitte bestätigen", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                Dim intA1st, intA2nd As Integer
                Dim strOLD, strNEW As String
                ' The leading "|" lets the first entry match, and the trailing "," stops user "12"
                ' from matching "123". The position found in the prefixed string equals the start
                ' of the name in strUSRLST: for "ab,11|cd,22|" and user "cd", this gives 7, the
                ' "c".
                intA1st = InStr(1, "|" & strUSRLST, "|" & strPcPNPWD & ",")
                If intA1st > 0 Then
                    ' Continuing that example, the comma is found at 9, so the password starts at
                    ' 10, the next "|" is at 12, and Mid reads the 2 characters "22". This relies
                    ' on every entry ending in "|".
                    intA1st = InStr(intA1st, strUSRLST, ",")
                    intA1st = intA1st + 1
                    intA2nd = InStr(intA1st, strUSRLST, "|")
                    strPcURLPWD = Mid$(strUSRLST, intA1st, intA2nd - intA1st)
                    If txtPWDALT.Text <> strPcURLPWD Then
                        strPcERRMES = "QTMCLK10/Das alte Kennwort ist nicht korrekt!"
                        MessageBox.Show(strPcERRMES)
                        Exit Sub
                    End If
                    strOLD = strPcPNPWD & "," & strPcURLPWD
                    strNEW = strPcPNPWD & "," & txtPWDNEU.Text
                    ' The list is prefixed with "|" so the old entry can be matched between pipes,
                    ' only the first match is replaced, and Mid(..., 2) strips the added "|"
                    ' again.
                    strUSRLST = Mid(Replace("|" & strUSRLST, "|" & strOLD & "|", "|" & strNEW & "|", 1, 1), 2)
                Else
                    ' A user without an entry gets one appended, ended by "|" like the others,
                    ' without any old-password check.
                    strUSRLST = strUSRLST & strPcPNPWD & "," & txtPWDNEU.Text & "|"
                End If
                '---
                My.Settings.USRLST = strUSRLST
                ' Without Save, the changed list would only live in memory for this run.
                My.Settings.Save()

                Dim frmA As New frmUrlaub
                Me.Close()
                frmA.Show()
            End If
        Catch ex As Exception
            ' Includes lngPcOBJNR and only the last 50 characters of the stack trace, to keep the
            ' message box short.
            strPcERRMES = "QTMCLK10/Fehler beim Ändern: " & lngPcOBJNR & ": " & ex.Message & vbNewLine & "Grund: " & Strings.Right(ex.StackTrace, 50) & vbNewLine & "Quelle: " & ex.Source
            MessageBox.Show(strPcERRMES)        'Fehlerbehandlung
        End Try
    End Sub

    Private Sub txtPWDALT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPWDALT.KeyPress
        ' The key is discarded whenever reNUMGANZ does not match it; the other two boxes use the
        ' same filter.
        e.Handled = Not reNUMGANZ.IsMatch(e.KeyChar)
    End Sub

    Private Sub txtPWDNEU_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPWDNEU.KeyPress
        e.Handled = Not reNUMGANZ.IsMatch(e.KeyChar)
    End Sub

    Private Sub txtPWDCON_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPWDCON.KeyPress
        e.Handled = Not reNUMGANZ.IsMatch(e.KeyChar)
    End Sub

    Private Sub txtPWDALT_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPWDALT.GotFocus
        ' Marks this box as the target for the digit buttons and cmdCANCEL.
        strPcWOHER = "PWDALT"
    End Sub

    Private Sub txtPWDNEU_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPWDNEU.GotFocus
        strPcWOHER = "PWDNEU"
    End Sub

    Private Sub txtPWDCON_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPWDCON.GotFocus
        strPcWOHER = "PWDCON"
    End Sub

    Private Sub cmd0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd0.Click
        subTOUCH("0")
    End Sub

    ''' <summary>
    ''' Appends the digit to the last-focused box and selects it again so focus returns from the
    ''' button. Nothing happens before any box has had focus.
    ''' </summary>
    Private Sub subTOUCH(ByVal strZ As String)
        Select Case strPcWOHER
            Case "PWDALT"
                txtPWDALT.Text = txtPWDALT.Text + strZ
                txtPWDALT.Select()
            Case "PWDNEU"
                txtPWDNEU.Text = txtPWDNEU.Text + strZ
                txtPWDNEU.Select()
            Case "PWDCON"
                txtPWDCON.Text = txtPWDCON.Text + strZ
                txtPWDCON.Select()
        End Select
    End Sub

    Private Sub cmd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click
        subTOUCH("1")
    End Sub

    Private Sub cmd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd2.Click
        subTOUCH("2")
    End Sub

    Private Sub cmd3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd3.Click
        subTOUCH("3")
    End Sub

    Private Sub cmd4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd4.Click
        subTOUCH("4")
    End Sub

    Private Sub cmd5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd5.Click
        subTOUCH("5")
    End Sub

    Private Sub cmd6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd6.Click
        subTOUCH("6")
    End Sub

    Private Sub cmd7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd7.Click
        subTOUCH("7")
    End Sub

    Private Sub cmd8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd8.Click
        subTOUCH("8")
    End Sub

    Private Sub cmd9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd9.Click
        subTOUCH("9")
    End Sub

    Private Sub cmdCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCANCEL.Click
        ' Clears only the last-focused box and returns focus to it.
        Select Case strPcWOHER
            Case "PWDALT"
                txtPWDALT.Text = ""
                txtPWDALT.Focus()
            Case "PWDNEU"
                txtPWDNEU.Text = ""
                txtPWDNEU.Focus()
            Case "PWDCON"
                txtPWDCON.Text = ""
                txtPWDCON.Focus()
        End Select
    End Sub

    Private Sub frmPersKennwort_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Logs the start of a password change through subPROTOKOLL.
        strPcPROTTX = Now & " - Kennwortänderung gestartet"
        subPROTOKOLL()
    End Sub

End Class
