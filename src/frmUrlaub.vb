Imports WindowsApplication1.modDECLARATIVES

''' <summary>
''' Lists the current employee's leave requests and turns three actions (file, confirm a decision
''' was read, withdraw) into pipe-delimited records. Each record is encrypted with funENCRYP,
''' written as a new file under FILEOUT below strPcPROGPATH, and logged through subPROTOKOLL. On
''' load the grid is filled from the parallel lists lstUA1 to lstUA14. Clicking a row copies its
''' columns into the input fields and locks them. The variable strPcWOHER, which is not a member of
''' this form, decides which date box the calendar fills, and every successful action closes the
''' form.
''' </summary>
Public Class frmUrlaub

    ''' <summary>
    ''' Closes without writing anything, so unsaved input is dropped.
    ''' </summary>
    Private Sub btnCANCEL_Click(sender As System.Object, e As System.EventArgs) Handles btnCANCEL.Click
        Me.Close()
    End Sub

    Private Sub frmUrlaub_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try

            ' The box shows strPcPERSON, while the rows below are filtered by strPcPERSNR.
            txtPNNR.Text = strPcPERSON
            ' Starts with the from-date as the calendar's target, so the first day picked lands in
            ' txtVONDAT.
            strPcWOHER = "VONDAT"

            ' die Tabelle lvwANTRAG aufbereiten

            With lvwANTRAG
                ' Column order fixes the sub-item indices that lvwANTRAG_Click reads back: 0
                ' personnel number, 1 status, 2 and 3 from-date and its day type, 4 and 5 to-date
                ' and its day type, 6 leave type, 12 remark, 13 running number.
                .Columns.Add("Pers.-Nr.", 75, HorizontalAlignment.Center)
                .Columns.Add("Status", 55, HorizontalAlignment.Center)
                .Columns.Add("von Datum", 90, HorizontalAlignment.Center)
                .Columns.Add("von Typ", 65, HorizontalAlignment.Center)
                .Columns.Add("bis Datum", 90, HorizontalAlignment.Center)
                .Columns.Add("bis Typ", 65, HorizontalAlignment.Center)
                .Columns.Add("Url.-Typ", 65, HorizontalAlignment.Center)
                .Columns.Add("erfasst", 90, HorizontalAlignment.Center)
                .Columns.Add("Bearbeitg.", 90, HorizontalAlignment.Center)
                .Columns.Add("genehmigt", 90, HorizontalAlignment.Center)
                .Columns.Add("abgelehnt", 90, HorizontalAlignment.Center)
                .Columns.Add("gelesen", 90, HorizontalAlignment.Center)
                .Columns.Add("Bemerkung", 200, HorizontalAlignment.Left)
                .Columns.Add("lfd.Nr.", 55, HorizontalAlignment.Center)
                .GridLines = True
                ' Without a ListViewItemSorter, sorting compares only item text, which is the
                ' personnel number column, so rows are not ordered by date.
                .Sorting = SortOrder.Ascending
                .View = View.Details
            End With

            ' die Urlaubsliste anzeigen

            Dim intZ As Integer = 0
            Dim lvwX As ListViewItem

            ' The lists are parallel: entry intZ of each belongs to one request, so every list
            ' must hold at least as many entries as lstUA1.
            For Each strWert As String In lstUA1
                ' Like treats strPcPERSNR as a pattern; without wildcards this is a whole-string
                ' match, but characters such as *, ? or # in it would match more entries.
                If strWert Like strPcPERSNR Then
                    With lvwANTRAG
                        ' The item text is lstUA1(intZ), the same value as strWert, and it becomes
                        ' column 0.
                        lvwX = lvwANTRAG.Items.Add(lstUA1(intZ))
                        With lvwX
                            .SubItems.Add(lstUA2(intZ))
                            .SubItems.Add(lstUA3(intZ))
                            .SubItems.Add(lstUA4(intZ))
                            .SubItems.Add(lstUA5(intZ))
                            .SubItems.Add(lstUA6(intZ))
                            .SubItems.Add(lstUA7(intZ))
                            .SubItems.Add(lstUA8(intZ))
                            .SubItems.Add(lstUA9(intZ))
                            .SubItems.Add(lstUA10(intZ))
                            .SubItems.Add(lstUA11(intZ))
                            .SubItems.Add(lstUA12(intZ))
                            .SubItems.Add(lstUA13(intZ))
                            .SubItems.Add(lstUA14(intZ))
                        End With
                    End With
                End If
                ' Counts every entry, matched or not, so intZ stays aligned with the lists' index.
                intZ = intZ + 1
            Next

        Catch ex As Exception
            ' Only the last 50 characters of the stack trace are put into the message.
            strPcERRMES = "QTMCLK10/" & "Fehler beim Laden Urlaubsanträge: " & ex.Message & vbNewLine _
                        & "Grund: " & Microsoft.VisualBasic.Right(ex.StackTrace, 50) & vbNewLine _
                        & "Quelle: " & ex.Source
            MessageBox.Show(strPcERRMES)
        End Try

    End Sub


    Private Sub rbtVONGANZ_GotFocus(sender As Object, e As System.EventArgs)
        strPcWOHER = "VONDAT"
    End Sub

    Private Sub rbtVONHALB_GotFocus(sender As Object, e As System.EventArgs)
        strPcWOHER = "VONDAT"
    End Sub

    Private Sub rbtBISGANZ_GotFocus(sender As Object, e As System.EventArgs)
        strPcWOHER = "BISDAT"
    End Sub

    Private Sub rbtBISHALB_GotFocus(sender As Object, e As System.EventArgs)
        strPcWOHER = "BISDAT"
    End Sub

    ''' <summary>
    ''' Validates both dates and asks for confirmation. It then builds the request record, encrypts
    ''' it, writes it to a new .UAN file and logs the plain record before closing the form.
    ''' </summary>
    Private Sub btnNEU_Click(sender As System.Object, e As System.EventArgs) Handles btnNEU.Click

        Dim strDatei As String
        Dim strTrenn As String = "|"
        Dim strSchreib As String
        Dim strWoSchreib As String
        Dim dirD As IO.DirectoryInfo
        Dim sw As System.IO.StreamWriter
        Dim strVON As String = ""
        Dim strBIS As String = ""

        Try

            ' Prüfen, ob Werte plausibel sind


            If IsDate(txtVONDAT.Text) = True Then
                ' CDate and ToShortDateString both follow the current culture, so a shortened
                ' typed entry comes out in the culture's full short date pattern.
                strVON = CDate(txtVONDAT.Text).ToShortDateString
            Else
                strPcERRMES = "QTMCLK10/" & "Bitte geben Sie ein gültiges von-Datum ein."
                ' The box offers only OK, so this test always passes and the handler stops here
                ' without writing anything.
                If MessageBox.Show(strPcERRMES, "Bitte bestätigen!", MessageBoxButtons.OK, MessageBoxIcon.Information) = vbOK Then
                    Exit Sub
                End If
            End If

            If IsDate(txtBISDAT.Text) = True Then
                strBIS = CDate(txtBISDAT.Text).ToShortDateString
            Else
                strPcERRMES = "QTMCLK10/" & "Bitte geben Sie ein gültiges bis-Datum ein."
                If MessageBox.Show(strPcERRMES, "Bitte bestätigen!", MessageBoxButtons.OK, MessageBoxIcon.Information) = vbOK Then
                    Exit Sub
                End If
            End If

            ' Alles  ok, also nachfragen
            strPcERRMES = "QTMCLK10/" & "Möchten Sie mit den angegebenen Daten einen Urlaubsantrag stellen?"
            ' Button2 (No) is the default, so pressing Enter does not file the request.
            If MessageBox.Show(strPcERRMES, "Bitte bestätigen!", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = vbYes Then

                ' The layout is a leading pipe, then personnel number, 8010, from, to, from-day
                ' type, to-day type, remark and leave type, each followed by a pipe. For example,
                ' personnel number 1234 with a full from-day, half to-day and Sonderurlaub gives
                ' |1234|8010|<from>|<to>|1|2|<remark>|2|.
                strPcINH = strTrenn
                strPcINH = strPcINH & strPcPERSNR & strTrenn                      ' Personalnummer
                strPcINH = strPcINH & "8010" & strTrenn                           ' Schnittstelle Senden Urlaubsantrag
                strPcINH = strPcINH & strVON & strTrenn                           ' von Datum
                strPcINH = strPcINH & strBIS & strTrenn                           ' bis Datum

                ' Only the whole-day box is read; the paired CheckedChanged handlers keep the
                ' half-day box its opposite.
                If chkVONGANZ.Checked = False Then                              ' 1= ganzer Tag
                    strPcINH = strPcINH & "2" & strTrenn                          ' 2= halber Tag
                Else
                    strPcINH = strPcINH & "1" & strTrenn
                End If

                If chkBISGANZ.Checked = False Then                              ' 1= ganzer Tag
                    strPcINH = strPcINH & "2" & strTrenn                          ' 2= halber Tag
                Else
                    strPcINH = strPcINH & "1" & strTrenn
                End If


                strPcINH = strPcINH & txtBEMERK.Text & strTrenn                   ' Bemerkung

                ' The checks are independent, but the radio handlers allow at most one checked
                ' button and the form starts with rbtTARIF, so one type code is appended.
                If rbtTARIF.Checked = True Then                                   ' 1=reguläre
                    strPcINH = strPcINH & "1" & strTrenn                          ' 2=Sonderurlaub
                End If
                If rbtSONDER.Checked = True Then                                  ' 3=Überstundenausgleich
                    strPcINH = strPcINH & "2" & strTrenn
                End If
                If rbtUEBERST.Checked = True Then
                    strPcINH = strPcINH & "3" & strTrenn
                End If

                ' für die Schreibroutine verschlüsseln

                strSchreib = funENCRYP(strPcINH)

                ' ****************************************************************
                ' in das zentrale Fileausgabeverzeichnis im Hauptverzeichnis schreiben
                ' hier steht die Verschlüsselung an
                ' ****************************************************************

                If Microsoft.VisualBasic.Right(strPcPROGPATH, 1) = "\" Then
                    ' Appends FILEOUT with exactly one backslash, whether or not strPcPROGPATH
                    ' already ends in one.
                    strWoSchreib = strPcPROGPATH & "FILEOUT"
                Else
                    strWoSchreib = strPcPROGPATH & "\FILEOUT"
                End If

                dirD = New IO.DirectoryInfo(strWoSchreib)
                ' Creates the outbox on first use; DirectoryInfo.Create also builds any missing
                ' parent folders.
                If Not dirD.Exists Then
                    dirD.Create()
                End If

                If Microsoft.VisualBasic.Right(strWoSchreib, 1) = "\" Then
                    ' The name is strCLCKID, an underscore, the local time as yyMMdd_HHmmss, then
                    ' .UAN; a request saved at 14:05:09 ends in _140509.UAN.
                    strDatei = strWoSchreib & strCLCKID & "_" & Format(Now(), "yyMMdd_HHmmss") & ".UAN"
                Else
                    strDatei = strWoSchreib & "\" & strCLCKID & "_" & Format(Now(), "yyMMdd_HHmmss") & ".UAN"
                End If

                ' In append mode, a second write under the same name in the same second adds a
                ' line to the existing file instead of replacing it. Encoding.Default is the
                ' system ANSI code page.
                sw = New IO.StreamWriter(strDatei, True, System.Text.Encoding.Default)
                sw.AutoFlush = True
                sw.WriteLine(strSchreib)
                sw.Close()

                '' hier das Protokoll schreiben

                strPcPROTTX = Now() & " - Urlaubsantrag: " & strPcINH
                ' subPROTOKOLL takes its text from strPcPROTTX, so that must be set first; the log
                ' receives the unencrypted record.
                subPROTOKOLL()

                strPcERRMES = "QTMCLK10/" & "Der Urlaubsantrag wurde erstellt. Bitte prüfen Sie regelmäßig, ob der Antrag genehmigt wurde."
                If MessageBox.Show(strPcERRMES, "Bitte bestätigen!", MessageBoxButtons.OK, MessageBoxIcon.Information) = vbOK Then
                    ' Closing ends the form, so the list is not reloaded here to show the new
                    ' request.
                    Me.Close()
                End If

            End If

        Catch ex As Exception
            strPcERRMES = "QTMCLK10/" & "Fehler beim Speichern Urlaubsantrag: " & ex.Message & vbNewLine _
                        & "Grund: " & Microsoft.VisualBasic.Right(ex.StackTrace, 50) & vbNewLine _
                        & "Quelle: " & ex.Source
            MessageBox.Show(strPcERRMES)
        End Try

    End Sub

    Private Sub CAL01_DateSelected(sender As Object, e As System.Windows.Forms.DateRangeEventArgs)

        Select Case strPcWOHER
            Case "VONDAT"
                txtVONDAT.Text = Microsoft.VisualBasic.Left(CAL01.SelectionStart.ToString, 10)
                txtBISDAT.Focus()
                Exit Sub

            Case "BISDAT"
                txtBISDAT.Text = Microsoft.VisualBasic.Left(CAL01.SelectionStart.ToString, 10)
                Exit Sub
        End Select

    End Sub

    ''' <summary>
    ''' Focus on either date box retargets the calendar, so the next day picked goes into that box.
    ''' </summary>
    Private Sub txtVONDAT_GotFocus(sender As Object, e As System.EventArgs) Handles txtVONDAT.GotFocus
        strPcWOHER = "VONDAT"
    End Sub

    Private Sub txtBISDAT_GotFocus(sender As Object, e As System.EventArgs) Handles txtBISDAT.GotFocus
        strPcWOHER = "BISDAT"
    End Sub


    ''' <summary>
    ''' Clears the other two when this one becomes checked; unchecking does nothing, so one of the
    ''' three stays set.
    ''' </summary>
    Private Sub rbtTARIF_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbtTARIF.CheckedChanged
        If rbtTARIF.Checked = True Then
            rbtSONDER.Checked = False
            rbtUEBERST.Checked = False
        End If
    End Sub

    Private Sub rbtSONDER_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbtSONDER.CheckedChanged
        If rbtSONDER.Checked = True Then
            rbtTARIF.Checked = False
            rbtUEBERST.Checked = False
        End If
    End Sub

    Private Sub rbtUEBERST_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbtUEBERST.CheckedChanged
        If rbtUEBERST.Checked = True Then
            rbtTARIF.Checked = False
            rbtSONDER.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps the to-day pair opposite. Changing one box sets the other, whose handler then assigns
    ''' the value this box already has. That raises no further event, so the exchange stops after
    ''' one step.
    ''' </summary>
    Private Sub chkBISGANZ_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkBISGANZ.CheckedChanged
        If chkBISGANZ.Checked = False Then
            chkBISHALB.Checked = True
        Else
            chkBISHALB.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same pairing for the from-day boxes, mirrored by chkVONHALB_CheckedChanged.
    ''' </summary>
    Private Sub chkVONGANZ_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkVONGANZ.CheckedChanged
        If chkVONGANZ.Checked = True Then
            chkVONHALB.Checked = False
        Else
            chkVONHALB.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Grid and calendar sit at the same location, so exactly one of them is shown. bolKALENDER
    ''' records which, and btnINPUT sets it as well, so the next click here toggles back correctly.
    ''' </summary>
    Private Sub btnCAL_Click(sender As System.Object, e As System.EventArgs) Handles btnCAL.Click
        If bolKALENDER = False Then
            btnCAL.Text = "Kalender aus"
            lvwANTRAG.Visible = False
            CAL01.Visible = True
            bolKALENDER = True
        Else
            btnCAL.Text = "Kalender ein"
            lvwANTRAG.Visible = True
            CAL01.Visible = False
            bolKALENDER = False
        End If
    End Sub

    ''' <summary>
    ''' Unlocks and resets all inputs to the designer defaults (whole days, Erholungsurlaub, empty
    ''' dates and remark, no selected request), targets the from-date and shows the calendar for
    ''' picking.
    ''' </summary>
    Private Sub btnINPUT_Click(sender As System.Object, e As System.EventArgs) Handles btnINPUT.Click

        txtVONDAT.Enabled = True
        chkVONGANZ.Enabled = True
        chkVONHALB.Enabled = True
        txtBISDAT.Enabled = True
        chkBISGANZ.Enabled = True
        chkBISHALB.Enabled = True
        rbtTARIF.Enabled = True
        rbtSONDER.Enabled = True
        rbtUEBERST.Enabled = True
        txtBEMERK.Enabled = True
        txtLFDNR.Text = ""
        btnGELESEN.Enabled = False

        txtVONDAT.Text = ""
        chkVONGANZ.Checked = True
        chkVONHALB.Checked = False
        txtBISDAT.Text = ""
        chkBISGANZ.Checked = True
        chkBISHALB.Checked = False
        rbtTARIF.Checked = True
        rbtSONDER.Checked = False
        rbtUEBERST.Checked = False
        txtBEMERK.Text = ""

        ' Set explicitly because, if txtVONDAT already has focus, Focus raises no GotFocus to do
        ' it.
        strPcWOHER = "VONDAT"

        btnCAL.Text = "Kalender aus"
        lvwANTRAG.Visible = False
        CAL01.Visible = True
        bolKALENDER = True
        txtVONDAT.Focus()

    End Sub

    ''' <summary>
    ''' MultiSelect is off in the designer, so the loop runs at most once; a click that leaves
    ''' nothing selected changes nothing.
    ''' </summary>
    Private Sub lvwANTRAG_Click(sender As Object, e As System.EventArgs) Handles lvwANTRAG.Click

        ' Liste der Anträge anzeigen

        Dim lvwX As ListViewItem

        For Each lvwX In lvwANTRAG.SelectedItems

            txtVONDAT.Enabled = True
            chkVONGANZ.Enabled = True
            chkVONHALB.Enabled = True
            txtBISDAT.Enabled = True
            chkBISGANZ.Enabled = True
            chkBISHALB.Enabled = True
            rbtTARIF.Enabled = True
            rbtSONDER.Enabled = True
            rbtUEBERST.Enabled = True
            txtBEMERK.Enabled = True

            ' txtLFDNR is hidden; it carries the running number that btnGELESEN checks and sends.
            txtLFDNR.Text = lvwX.SubItems(13).Text
            txtVONDAT.Text = lvwX.SubItems(2).Text
            ' Any day-type value other than 1 is shown as a half day.
            If lvwX.SubItems(3).Text = "1" Then
                chkVONGANZ.Checked = True
                chkVONHALB.Checked = False
            Else
                chkVONGANZ.Checked = False
                chkVONHALB.Checked = True
            End If
            txtBISDAT.Text = lvwX.SubItems(4).Text
            If lvwX.SubItems(5).Text = "1" Then
                chkBISGANZ.Checked = True
                chkBISHALB.Checked = False
            Else
                chkBISGANZ.Checked = False
                chkBISHALB.Checked = True
            End If

            ' A leave-type value outside 1 to 3 leaves the previous radio selection in place.
            Select Case lvwX.SubItems(6).Text
                Case "1"
                    rbtTARIF.Checked = True
                    rbtSONDER.Checked = False
                    rbtUEBERST.Checked = False
                Case "2"
                    rbtTARIF.Checked = False
                    rbtSONDER.Checked = True
                    rbtUEBERST.Checked = False
                Case "3"
                    rbtTARIF.Checked = False
                    rbtSONDER.Checked = False
                    rbtUEBERST.Checked = True
            End Select

            txtBEMERK.Text = lvwX.SubItems(12).Text

            ' Status 3 and 4 are approved and rejected, as listed in lblSTATTX; only these enable
            ' the read confirmation.
            If lvwX.SubItems(1).Text = "3" Or lvwX.SubItems(1).Text = "4" Then
                btnGELESEN.Enabled = True
            Else
                btnGELESEN.Enabled = False
            End If

            ' Locking after filling keeps the selected request read-only on screen, so the later
            ' actions send the values as listed.
            txtVONDAT.Enabled = False
            chkVONGANZ.Enabled = False
            chkVONHALB.Enabled = False
            txtBISDAT.Enabled = False
            chkBISGANZ.Enabled = False
            chkBISHALB.Enabled = False
            rbtTARIF.Enabled = False
            rbtSONDER.Enabled = False
            rbtUEBERST.Enabled = False
            txtBEMERK.Enabled = False

        Next

    End Sub

    ''' <summary>
    ''' Sends a read confirmation for the selected request. The record is built from the filled
    ''' fields without re-checking the dates, written to a .UAS file and logged.
    ''' </summary>
    Private Sub btnGELESEN_Click(sender As System.Object, e As System.EventArgs) Handles btnGELESEN.Click

        Dim strDatei As String
        Dim strTrenn As String = "|"
        Dim strSchreib As String
        Dim strWoSchreib As String
        Dim dirD As IO.DirectoryInfo
        Dim sw As System.IO.StreamWriter

        ' prüfen, ob ein Antrag ausgewählt wurde

        If txtLFDNR.Text = "" Then
            ' An empty running number means no row has been clicked since the form opened or the
            ' new input began; the OK-only box always leads to Exit Sub.
            strPcERRMES = "QTMCLK10/" & "Bitte wählen Sie zunächst einen Antrag mit Status 3 (genehmigt) oder 4 (abgelehnt) aus!"
            If MessageBox.Show(strPcERRMES, "Bitte beachten!", MessageBoxButtons.OK, MessageBoxIcon.Information) = vbOK Then
                Exit Sub
            End If
        End If

        ' alles o.k. das Lesen bestätigen

        strPcERRMES = "QTMCLK10/" & "Möchten Sie jetzt bestätigen, dass Sie den Bescheid gelesen haben?"
        ' No default button is given here, so Yes is the default and Enter confirms.
        If MessageBox.Show(strPcERRMES, "Bitte bestätigen!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then

            ' Unlike the other records, this one starts with the running number instead of an
            ' empty field and has a status field before the leave type:
            ' <lfdNr>|<persNr>|8050|<from>|<to>|<fromType>|<toType>|<remark>|8|<type>|.
            strPcINH = txtLFDNR.Text & strTrenn                              ' lfd.Nr. des Antrags
            strPcINH = strPcINH & strPcPERSNR & strTrenn                     ' Personalnummer
            strPcINH = strPcINH & "8050" & strTrenn                          ' Schnittstelle Senden "gelesen"
            ' The dates go out as shown in the list, not normalised through CDate as in btnNEU.
            strPcINH = strPcINH & txtVONDAT.Text & strTrenn                  ' von Datum
            strPcINH = strPcINH & txtBISDAT.Text & strTrenn                  ' bis Datum

            If chkVONGANZ.Checked = False Then                              ' 1= ganzer Tag
                strPcINH = strPcINH & "2" & strTrenn                         ' 2= halber Tag
            Else
                strPcINH = strPcINH & "1" & strTrenn
            End If

            If chkBISGANZ.Checked = False Then                              ' 1= ganzer Tag
                strPcINH = strPcINH & "2" & strTrenn                         ' 2= halber Tag
            Else
                strPcINH = strPcINH & "1" & strTrenn
            End If


            strPcINH = strPcINH & txtBEMERK.Text & strTrenn                  ' Bemerkung
            strPcINH = strPcINH & "8" & strTrenn                             ' Status immer 8 = gelesen

            If rbtTARIF.Checked = True Then                                  ' 1=reguläre
                strPcINH = strPcINH & "1" & strTrenn                         ' 2=Sonderurlaub
            End If
            If rbtSONDER.Checked = True Then                                 ' 3=Überstundenausgleich
                strPcINH = strPcINH & "2" & strTrenn
            End If
            If rbtUEBERST.Checked = True Then
                strPcINH = strPcINH & "3" & strTrenn
            End If

            ' für die Schreibroutine verschlüsseln

            strSchreib = funENCRYP(strPcINH)

            ' ****************************************************************
            ' in das zentrale Fileausgabeverzeichnis im Hauptverzeichnis schreiben
            ' hier steht die Verschlüsselung an
            ' ****************************************************************

            If Microsoft.VisualBasic.Right(strPcPROGPATH, 1) = "\" Then
                strWoSchreib = strPcPROGPATH & "FILEOUT"
            Else
                strWoSchreib = strPcPROGPATH & "\FILEOUT"
            End If

            dirD = New IO.DirectoryInfo(strWoSchreib)
            If Not dirD.Exists Then
                dirD.Create()
            End If

            If Microsoft.VisualBasic.Right(strWoSchreib, 1) = "\" Then
                ' The .UAS extension separates read confirmations from the .UAN files written for
                ' filing and withdrawal.
                strDatei = strWoSchreib & strCLCKID & "_" & Format(Now(), "yyMMdd_HHmmss") & ".UAS"
            Else
                strDatei = strWoSchreib & "\" & strCLCKID & "_" & Format(Now(), "yyMMdd_HHmmss") & ".UAS"
            End If

            sw = New IO.StreamWriter(strDatei, True, System.Text.Encoding.Default)
            sw.AutoFlush = True
            sw.WriteLine(strSchreib)
            sw.Close()

            '' hier das Protokoll schreiben

            strPcPROTTX = Now() & " - Urlaubsantrag: " & strPcPERSNR
            ' Unlike the other actions, the log line holds only the personnel number, not the
            ' record.
            subPROTOKOLL()

            strPcERRMES = "QTMCLK10/" & "Der Bescheid wurde als  gelesen  markiert."
            If MessageBox.Show(strPcERRMES, "Bitte bestätigen!", MessageBoxButtons.OK, MessageBoxIcon.Information) = vbOK Then
                Me.Close()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Writes the selected day, in the current culture's short date format, into the box named by
    ''' strPcWOHER. MaxSelectionCount is 1, so SelectionStart is the whole selection. Any other
    ''' value of strPcWOHER writes nothing.
    ''' </summary>
    Private Sub CAL01_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles CAL01.SelectionChanged
        Select Case strPcWOHER
            Case "VONDAT"
                txtVONDAT.Text = CAL01.SelectionStart.ToShortDateString
                Exit Sub

            Case "BISDAT"
                txtBISDAT.Text = CAL01.SelectionStart.ToShortDateString
                Exit Sub
        End Select
    End Sub

    Private Sub txtVONDAT_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtVONDAT.TextChanged

    End Sub

    ''' <summary>
    ''' Withdraws a request with the same checks, confirmation and file handling as btnNEU, but with
    ''' code 8060 and an added status field 9 before the leave type.
    ''' </summary>
    Private Sub btnLOESCH_Click(sender As System.Object, e As System.EventArgs) Handles btnLOESCH.Click

        Dim strDatei As String
        Dim strTrenn As String = "|"
        Dim strSchreib As String
        Dim strWoSchreib As String
        Dim dirD As IO.DirectoryInfo
        Dim sw As System.IO.StreamWriter
        Dim strVON As String = ""
        Dim strBIS As String = ""

        Try

            ' Prüfen, ob Werte plausibel sind


            If IsDate(txtVONDAT.Text) = True Then
                ' Normalised as in btnNEU, so a date taken over from the list is written in the
                ' current short date pattern.
                strVON = CDate(txtVONDAT.Text).ToShortDateString
            Else
                strPcERRMES = "QTMCLK10/" & "Bitte geben Sie ein gültiges von-Datum ein."
                If MessageBox.Show(strPcERRMES, "Bitte bestätigen!", MessageBoxButtons.OK, MessageBoxIcon.Information) = vbOK Then
                    Exit Sub
                End If
            End If

            If IsDate(txtBISDAT.Text) = True Then
                strBIS = CDate(txtBISDAT.Text).ToShortDateString
            Else
                strPcERRMES = "QTMCLK10/" & "Bitte geben Sie ein gültiges bis-Datum ein."
                If MessageBox.Show(strPcERRMES, "Bitte bestätigen!", MessageBoxButtons.OK, MessageBoxIcon.Information) = vbOK Then
                    Exit Sub
                End If
            End If

            ' Alles  ok, also nachfragen
            strPcERRMES = "QTMCLK10/" & "Möchten Sie den Urlaubsantrag mit den angegebenen Daten   l ö s c h e n?"
            ' As in btnNEU, No is the default, so Enter does not withdraw.
            If MessageBox.Show(strPcERRMES, "Bitte bestätigen!", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = vbYes Then

                strPcINH = strTrenn
                strPcINH = strPcINH & strPcPERSNR & strTrenn                      ' Personalnummer
                strPcINH = strPcINH & "8060" & strTrenn                           ' Schnittstelle Senden Urlaubsantrag
                strPcINH = strPcINH & strVON & strTrenn                           ' von Datum
                strPcINH = strPcINH & strBIS & strTrenn                           ' bis Datum

                If chkVONGANZ.Checked = False Then                              ' 1= ganzer Tag
                    strPcINH = strPcINH & "2" & strTrenn                          ' 2= halber Tag
                Else
                    strPcINH = strPcINH & "1" & strTrenn
                End If

                If chkBISGANZ.Checked = False Then                              ' 1= ganzer Tag
                    strPcINH = strPcINH & "2" & strTrenn                          ' 2= halber Tag
                Else
                    strPcINH = strPcINH & "1" & strTrenn
                End If


                strPcINH = strPcINH & txtBEMERK.Text & strTrenn                   ' Bemerkung
                strPcINH = strPcINH & "9" & strTrenn                   ' Status immer 9

                If rbtTARIF.Checked = True Then                                   ' 1=reguläre
                    strPcINH = strPcINH & "1" & strTrenn                          ' 2=Sonderurlaub
                End If
                If rbtSONDER.Checked = True Then                                  ' 3=Überstundenausgleich
                    strPcINH = strPcINH & "2" & strTrenn
                End If
                If rbtUEBERST.Checked = True Then
                    strPcINH = strPcINH & "3" & strTrenn
                End If

                ' für die Schreibroutine verschlüsseln

                strSchreib = funENCRYP(strPcINH)

                ' ****************************************************************
                ' in das zentrale Fileausgabeverzeichnis im Hauptverzeichnis schreiben
                ' hier steht die Verschlüsselung an
                ' ****************************************************************

                If Microsoft.VisualBasic.Right(strPcPROGPATH, 1) = "\" Then
                    strWoSchreib = strPcPROGPATH & "FILEOUT"
                Else
                    strWoSchreib = strPcPROGPATH & "\FILEOUT"
                End If

                dirD = New IO.DirectoryInfo(strWoSchreib)
                If Not dirD.Exists Then
                    dirD.Create()
                End If

                If Microsoft.VisualBasic.Right(strWoSchreib, 1) = "\" Then
                    ' Uses the same .UAN name pattern as btnNEU; only the 8060 code and the extra
                    ' status field inside the record tell a withdrawal from a filing.
                    strDatei = strWoSchreib & strCLCKID & "_" & Format(Now(), "yyMMdd_HHmmss") & ".UAN"
                Else
                    strDatei = strWoSchreib & "\" & strCLCKID & "_" & Format(Now(), "yyMMdd_HHmmss") & ".UAN"
                End If

                sw = New IO.StreamWriter(strDatei, True, System.Text.Encoding.Default)
                sw.AutoFlush = True
                sw.WriteLine(strSchreib)
                sw.Close()

                '' hier das Protokoll schreiben

                strPcPROTTX = Now() & " - Urlaubsantrag: " & strPcINH
                ' As in btnNEU, the log receives the plain record, including the status field.
                subPROTOKOLL()

                strPcERRMES = "QTMCLK10/" & "Der Urlaubsantrag wurde gelöscht."
                If MessageBox.Show(strPcERRMES, "Bitte bestätigen!", MessageBoxButtons.OK, MessageBoxIcon.Information) = vbOK Then
                    Me.Close()
                End If

            End If

        Catch ex As Exception
            strPcERRMES = "QTMCLK10/" & "Fehler beim Löschen Urlaubsantrag: " & ex.Message & vbNewLine _
                        & "Grund: " & Microsoft.VisualBasic.Right(ex.StackTrace, 50) & vbNewLine _
                        & "Quelle: " & ex.Source
            MessageBox.Show(strPcERRMES)
        End Try

    End Sub

    ''' <summary>
    ''' Mirror of chkVONGANZ_CheckedChanged; between the two handlers, exactly one from-day box
    ''' stays checked.
    ''' </summary>
    Private Sub chkVONHALB_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkVONHALB.CheckedChanged
        If chkVONHALB.Checked = True Then
            chkVONGANZ.Checked = False
        Else
            chkVONGANZ.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of chkBISGANZ_CheckedChanged for the to-day pair.
    ''' </summary>
    Private Sub chkBISHALB_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkBISHALB.CheckedChanged
        If chkBISHALB.Checked = True Then
            chkBISGANZ.Checked = False
        Else
            chkBISGANZ.Checked = True
        End If
    End Sub
End Class
