''' <summary>
''' Password dialog whose on-screen digit keypad builds the entry in txtPWD. OK looks up the
''' password stored for strPcPNPWD in the shared list strUSRLST, made of "number,password|" entries,
''' and opens frmUrlaub on a match. The change button accepts codes built from today's date that
''' delete one entry or the whole list, save the list to My.Settings, write a log line through
''' subPROTOKOLL and then open frmPersKennwort. Every message and error text goes through
''' strPcERRMES before being shown.
''' </summary>
Public Class frmKennwort

    Private Sub btnCANCEL_Click(sender As Object, e As EventArgs) Handles btnCANCEL.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Appends the pressed digit to the entry; a value outside 0 to 9 appends nothing. Select hands
    ''' focus back to the text box after the button click, so typing can continue.
    ''' </summary>
    Private Sub subTOUCH(lngKEY As Long)
        Select Case lngKEY
            Case 0
                txtPWD.Text = txtPWD.Text & "0"
            Case 1
                txtPWD.Text = txtPWD.Text & "1"
            Case 2
                txtPWD.Text = txtPWD.Text & "2"
            Case 3
                txtPWD.Text = txtPWD.Text & "3"
            Case 4
                txtPWD.Text = txtPWD.Text & "4"
            Case 5
                txtPWD.Text = txtPWD.Text & "5"
            Case 6
                txtPWD.Text = txtPWD.Text & "6"
            Case 7
                txtPWD.Text = txtPWD.Text & "7"
            Case 8
                txtPWD.Text = txtPWD.Text & "8"
            Case 9
                txtPWD.Text = txtPWD.Text & "9"
        End Select
        txtPWD.Select()
    End Sub

    Private Sub cmd1_Click(sender As Object, e As EventArgs) Handles cmd1.Click
        subTOUCH(1)
    End Sub

    Private Sub cmd2_Click(sender As Object, e As EventArgs) Handles cmd2.Click
        subTOUCH(2)
    End Sub

    Private Sub cmd3_Click(sender As Object, e As EventArgs) Handles cmd3.Click
        subTOUCH(3)
    End Sub

    Private Sub cmd4_Click(sender As Object, e As EventArgs) Handles cmd4.Click
        subTOUCH(4)
    End Sub

    Private Sub cmd5_Click(sender As Object, e As EventArgs) Handles cmd5.Click
        subTOUCH(5)
    End Sub

    Private Sub cmd6_Click(sender As Object, e As EventArgs) Handles cmd6.Click
        subTOUCH(6)
    End Sub

    Private Sub cmd7_Click(sender As Object, e As EventArgs) Handles cmd7.Click
        subTOUCH(7)
    End Sub

    Private Sub cmd8_Click(sender As Object, e As EventArgs) Handles cmd8.Click
        subTOUCH(8)
    End Sub

    Private Sub cmd9_Click(sender As Object, e As EventArgs) Handles cmd9.Click
        subTOUCH(9)
    End Sub

    Private Sub cmd0_Click(sender As Object, e As EventArgs) Handles cmd0.Click
        subTOUCH(0)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim objUrlaub As New frmUrlaub
        Dim lngPOS1 As Integer
        Dim lngPOS2 As Integer

        'Prüfung, ob eine PN in der Benutzerliste existiert, wenn ja muss das Kennwort vorhanden sein.
        Try
            ' The leading "|" lets the first entry match, and the trailing "," stops number 12
            ' from matching 123. The hit position in the prefixed text equals the start of the
            ' number in strUSRLST: for "12,4711|34,0815|" and number 34 it is 9.
            lngPOS1 = InStr(1, "|" & strUSRLST, "|" & strPcPNPWD & ",")
            If lngPOS1 > 0 Then
                'Der Wert für das Passwort wird gefiltert
                lngPOS1 = InStr(lngPOS1, strUSRLST, ",")
                lngPOS1 = lngPOS1 + 1
                lngPOS2 = InStr(lngPOS1, strUSRLST, "|")
                strPcURLPWD = Mid(strUSRLST, lngPOS1, lngPOS2 - lngPOS1)
                If strPcURLPWD = txtPWD.Text Then
                    Me.Close()
                    objUrlaub.Show()
                Else
                    strPcERRMES = "QTMCLK10/Bitte geben Sie ein gültiges Kennwort ein!"
                    MessageBox.Show(strPcERRMES)
                    Exit Sub
                End If
            Else
                strPcERRMES = "QTMCLK10/Bitte geben Sie ein gültiges Kennwort ein!"
                MessageBox.Show(strPcERRMES)        'Zugriff verweigert - kein gültige Person
                Exit Sub
            End If
        Catch ex As Exception
            strPcERRMES = "QTMCLK10/Fehler beim Bestätigen: " & lngPcOBJNR & ": " & ex.Message & vbNewLine & "Grund: " & Strings.Right(ex.StackTrace, 50) & vbNewLine & "Quelle: " & ex.Source
            MessageBox.Show(strPcERRMES)        'Fehlerbehandlung
        End Try
    End Sub

    Private Sub butAEND_Click(sender As Object, e As EventArgs) Handles butAEND.Click
        Dim objPERS As New frmPersKennwort
        Dim lngPOS1 As Integer
        Dim lngPOS2 As Integer
        Try
            ' Today's date as yyyyMMdd removes the entry of strPcPNPWD. This check and the one
            ' below are independent, and the dialog always closes and opens frmPersKennwort unless
            ' an exception occurs.
            If txtPWD.Text = Format(Today, "yyyyMMdd") Then
                lngPOS1 = InStr(1, "|" & strUSRLST, "|" & strPcPNPWD & ",")
                If lngPOS1 > 0 Then
                    lngPOS2 = InStr(lngPOS1, strUSRLST, "|")
                    If lngPOS2 > 0 Then
                        ' Subtracting 1 turns both 1-based InStr positions into 0-based positions
                        ' for String.Remove. With the example above, Remove(8, 7) cuts "34,0815"
                        ' and leaves "12,4711||", so the closing "|" stays.
                        lngPOS1 = lngPOS1 - 1
                        lngPOS2 = lngPOS2 - 1
                        strUSRLST = strUSRLST.Remove(lngPOS1, (lngPOS2 - lngPOS1))
                        My.Settings.USRLST = strUSRLST
                        My.Settings.Save()
                        strPcPROTTX = Now() & " - Kennwort gelöscht für Pers.-Nr. " & strPcPERSNR
                        subPROTOKOLL()
                        strPcERRMES = "QTMCLK10/Das Kennwort wurde gelöscht."
                        MessageBox.Show(strPcERRMES)
                    End If
                End If
            End If
            ' The date followed by "9999" clears the whole list in memory and in the saved
            ' settings.
            If txtPWD.Text = Format(Today, "yyyyMMdd") & "9999" Then
                strUSRLST = ""
                My.Settings.USRLST = ""
                My.Settings.Save()
                strPcPROTTX = Now() & " - Alle Kennwörter wurden gelöscht!"
                subPROTOKOLL()
                strPcERRMES = "QTMCLK10/Alle Kennwörter wurden gelöscht."
                MessageBox.Show(strPcERRMES)
            End If
            Me.Close()
            objPERS.Show()
        Catch ex As Exception
            strPcERRMES = "QTMCLK10/Fehler beim Löschen: " & lngPcOBJNR & ": " & ex.Message & vbNewLine & "Grund: " & Strings.Right(ex.StackTrace, 50) & vbNewLine & "Quelle: " & ex.Source
            MessageBox.Show(strPcERRMES)        'Fehlerbehandlung
        End Try
    End Sub

    Private Sub cmdCANCEL_Click(sender As Object, e As EventArgs) Handles cmdCANCEL.Click
        ' Clears only the entry and keeps the dialog open, unlike btnCANCEL, which closes it.
        txtPWD.Text = ""        'Kennwort löschen
        txtPWD.Focus()          'Fokus wiederherstellen
    End Sub
End Class
