''' <summary>
''' Start form of the terminal. On load it asks for the configuration while neither a server folder
''' nor an FTP server is stored, takes over the clock ID and the password list, imports the settings
''' from the central database and prepares the local punch database. From here the leave requests
''' (behind the password gate) and the configuration are opened.
''' </summary>
Public Class frmStempel

    Private Sub frmStempel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        strPcPROGPATH = My.Application.Info.DirectoryPath

        If My.Settings.LOCSVR = "" And My.Settings.FTPSVR = "" Then
            Using frmC As New frmCONFIG
                frmC.ShowDialog()
            End Using
        End If
        strCLCKID = My.Settings.CLCKID
        strUSRLST = My.Settings.USRLST

        upgradeOldSettings()
        Try
            importFromMasterDB()
        Catch ex As Exception
            subFEHLER("Fehler beim Import der Einstellungen: ", ex)
        End Try
        TestDateien(False)

    End Sub

    ''' <summary>
    ''' Takes the personnel number, loads that person's leave requests and opens the password gate,
    ''' which opens the requests or the password change itself.
    ''' </summary>
    Private Sub btnURLAUB_Click(sender As Object, e As EventArgs) Handles btnURLAUB.Click

        If txtPERSNR.Text = "" Then
            strPcERRMES = "QTMCLK10/Bitte geben Sie Ihre Personalnummer ein!"
            MessageBox.Show(strPcERRMES)
            Exit Sub
        End If

        Try
            strPcPERSNR = txtPERSNR.Text
            strPcPERSON = txtPERSNR.Text
            strPcPNPWD = txtPERSNR.Text
            subURLAUB()
            Dim frmK As New frmKennwort
            frmK.Show()
        Catch ex As Exception
            subFEHLER("Fehler beim Laden Urlaubsanträge: ", ex)
        End Try

    End Sub

    Private Sub btnCONFIG_Click(sender As Object, e As EventArgs) Handles btnCONFIG.Click
        Using frmC As New frmCONFIG
            frmC.ShowDialog()
        End Using
        strCLCKID = My.Settings.CLCKID
    End Sub

    Private Sub subFEHLER(strTEXT As String, ex As Exception)
        strPcERRMES = "QTMCLK10/" & strTEXT & ex.Message & vbNewLine _
                    & "Grund: " & Microsoft.VisualBasic.Right(ex.StackTrace, 50) & vbNewLine _
                    & "Quelle: " & ex.Source
        MessageBox.Show(strPcERRMES)
    End Sub

End Class
