Imports System.Net.Mail
Imports System.Management
Imports WinSCP

''' <summary>
''' Loads the stored clock settings into the text boxes when shown, writes them back on save, and
''' ends the whole application on close when neither a server folder nor an FTP server is entered.
''' The FTP password goes through subCHR on save and subCODE on load. Both exchange values through
''' the intCODE and strCHR fields, not through parameters or return values.
''' </summary>
Public Class frmCONFIG
    ''' <summary>
    ''' Position in the string being encoded or decoded. The load loop steps it by 2 and the save
    ''' loop by 1, and both reset it to 1 before they start.
    ''' </summary>
    Dim intZ As Integer
    ''' <summary>
    ''' Collects the encoded or decoded password. It is reset to "" before each loop so that no text
    ''' from an earlier run remains.
    ''' </summary>
    Dim strCODE As String
    ''' <summary>
    ''' Two-digit code of one password character. subCHR writes it and subCODE reads it, so each
    ''' call must sit right next to the code that uses this field.
    ''' </summary>
    Dim intCODE As Integer
    Dim strFTPPWD As String
    ''' <summary>
    ''' Output of subCODE. It keeps its last value when subCODE meets a code that is not in its
    ''' table.
    ''' </summary>
    Dim strCHR As String
    ''' <summary>
    ''' Step marker copied into the error message, so a failure in frmCONFIG_Load can be traced to
    ''' the block that set it, e.g. "003" for the password decoding.
    ''' </summary>
    Dim strBUG As String

    Private Sub frmCONFIG_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        strBUG = "001"
        ' Together with strBUG, this number goes into strPcERRMES in the Catch block below.
        lngPcOBJNR = 10102

        Me.Text = "QUISY Time - Konfiguration Stempeluhr  Rev. " & My.Application.Info.Version.ToString

        Try

            'Anzeige auf der Konfigurationsmaske
            strBUG = "002"
            ' Fills the boxes straight from My.Settings. btnOK_Click writes the same settings
            ' back, so each box and its setting must stay paired in both places.
            tbx01.Text = My.Settings.CLCKID
            tbx04.Text = My.Settings.LOCSVR
            tbx06.Text = My.Settings.FTPSVR
            tbx07.Text = My.Settings.FTPUSR
            ' The stored password is a string of two-digit numbers, one pair per character, as
            ' written by btnOK_Click.
            strFTPPWD = My.Settings.FTPPWD

            strBUG = "003"
            intZ = 1
            strCODE = ""
            ' Walks the stored code two characters at a time. For example, "1380" gives 13 and
            ' then 80, which subCODE turns into "A" and "b", so tbx08 shows "Ab". An empty stored
            ' value skips the loop and leaves tbx08 empty.
            While intZ <= Len(strFTPPWD)

                ' A pair that is not a number makes CInt throw. The Catch then reports it with
                ' marker "003", and tbx08 and every field after it stay unfilled. With an odd
                ' length the last Mid returns one digit, e.g. "5" becomes 5 and decodes to "z".
                intCODE = CInt(Mid(strFTPPWD, intZ, 2))

                ' A value with no entry in subCODE's table, such as 0 or 10 to 12, leaves strCHR
                ' unchanged, so the character before it is appended a second time.
                subCODE()

                strCODE = strCODE & strCHR

                intZ = intZ + 2

            End While

            tbx08.Text = strCODE
            strBUG = "004"
            tbx09.Text = My.Settings.FTPSTO
            txtMIN.Text = My.Settings.TRAMIN
            ' An empty TRAMIN falls back to 5, replacing the designer's "1". txtMIN and its label
            ' are hidden, so this value is only carried through to the save.
            If txtMIN.Text = "" Then txtMIN.Text = "5"

            strBUG = "005"
            ' An empty clock ID defaults to the computer name only when funRRGTABLET returns "0".
            ' Otherwise it stays empty, and btnOK_Click refuses to save until an ID is typed.
            If funRRGTABLET() = "0" Then
                If tbx01.Text = "" Then tbx01.Text = My.Computer.Name
            End If
            ' FTPSSH holds "1" for SFTP. Any other value, including an empty one, leaves the box
            ' unchecked.
            If My.Settings.FTPSSH = "1" Then
                chkSFTP.Checked = True
            Else
                chkSFTP.Checked = False
            End If
            ' The fingerprint is shown exactly as stored; this form does not check its format.
            txt10.Text = My.Settings.FTPFPT

        Catch ex As Exception
            ' Keeps only the last 50 characters of the stack trace, together with the object
            ' number and the step marker, so the message box stays short.
            strPcERRMES = "QTMCLK10/Error Object " & lngPcOBJNR & "(" & strBUG & "): " & ex.Message & vbNewLine & "Reason: " & Strings.Right(ex.StackTrace, 50) & vbNewLine & "Source: " & ex.Source
            MessageBox.Show(strPcERRMES)
        End Try

    End Sub
    ''' <summary>
    ''' Queries WMI for all Win32_DiskDrive instances and returns the machine name, a hyphen and the
    ''' disk signature for the drive whose Index equals HDD_idx. For example, index 0 on a machine
    ''' named PC01 with signature 12345 gives "PC01-12345". When no drive has that index, the result
    ''' is "".
    ''' </summary>
    Public Function GetHDDSerial(ByVal HDD_idx As Integer) As String
        Using searcher As ManagementObjectSearcher = New ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive"), colHD As ManagementObjectCollection = searcher.Get()
            For Each wmi_HD As ManagementObject In colHD
                If CInt(wmi_HD("Index")) = HDD_idx Then
                    Return System.Environment.MachineName & "-" & wmi_HD("Signature").ToString()
                End If
            Next
        End Using
        Return ""
    End Function
    ''' <summary>
    ''' Maps one character to its two-digit code in intCODE. Upper-case letters and umlauts take 13
    ''' to 41, digits 42 to 51, punctuation 52 to 78, lower-case a to u 79 to 99, and v to z, ä, ö,
    ''' ü and ß take 1 to 9. A character not listed, such as a space or "@", leaves intCODE
    ''' unchanged.
    ''' </summary>
    Private Sub subCHR(strCODECHR As String)

        Select Case strCODECHR
            Case Is = "A"
                intCODE = 13
            Case Is = "B"
                intCODE = 14
            Case Is = "C"
                intCODE = 15
            Case Is = "D"
                intCODE = 16
            Case Is = "E"
                intCODE = 17
            Case Is = "F"
                intCODE = 18
            Case Is = "G"
                intCODE = 19
            Case Is = "H"
                intCODE = 20
            Case Is = "I"
                intCODE = 21
            Case Is = "J"
                intCODE = 22
            Case Is = "K"
                intCODE = 23
            Case Is = "L"
                intCODE = 24
            Case Is = "M"
                intCODE = 25
            Case Is = "N"
                intCODE = 26
            Case Is = "O"
                intCODE = 27
            Case Is = "P"
                intCODE = 28
            Case Is = "Q"
                intCODE = 29
            Case Is = "R"
                intCODE = 30
            Case Is = "S"
                intCODE = 31
            Case Is = "T"
                intCODE = 32
            Case Is = "U"
                intCODE = 33
            Case Is = "V"
                intCODE = 34
            Case Is = "W"
                intCODE = 35
            Case Is = "X"
                intCODE = 36
            Case Is = "Y"
                intCODE = 37
            Case Is = "Z"
                intCODE = 38
            Case Is = "Ä"
                intCODE = 39
            Case Is = "Ö"
                intCODE = 40
            Case Is = "Ü"
                intCODE = 41
            Case Is = "0"
                intCODE = 42
            Case Is = "1"
                intCODE = 43
            Case Is = "2"
                intCODE = 44
            Case Is = "3"
                intCODE = 45
            Case Is = "4"
                intCODE = 46
            Case Is = "5"
                intCODE = 47
            Case Is = "6"
                intCODE = 48
            Case Is = "7"
                intCODE = 49
            Case Is = "8"
                intCODE = 50
            Case Is = "9"
                intCODE = 51
            Case Is = "!"
                intCODE = 52
            Case Is = """"
                intCODE = 53
            Case Is = "§"
                intCODE = 54
            Case Is = "$"
                intCODE = 55
            Case Is = "%"
                intCODE = 56
            Case Is = "&"
                intCODE = 57
            Case Is = "/"
                intCODE = 58
            Case Is = "("
                intCODE = 59
            Case Is = ")"
                intCODE = 60
            Case Is = "="
                intCODE = 61
            Case Is = "?"
                intCODE = 62
            Case Is = "\"
                intCODE = 63
            Case Is = "{"
                intCODE = 64
            Case Is = "["
                intCODE = 65
            Case Is = "]"
                intCODE = 66
            Case Is = "}"
                intCODE = 67
            Case Is = "*"
                intCODE = 68
            Case Is = "+"
                intCODE = 69
            Case Is = "~"
                intCODE = 70
            Case Is = "'"
                intCODE = 71
            Case Is = "#"
                intCODE = 72
            Case Is = ";"
                intCODE = 73
            Case Is = ":"
                intCODE = 74
            Case Is = "_"
                intCODE = 75
            Case Is = ","
                intCODE = 76
            Case Is = "."
                intCODE = 77
            Case Is = "-"
                intCODE = 78
            Case Is = "a"
                intCODE = 79
            Case Is = "b"
                intCODE = 80
            Case Is = "c"
                intCODE = 81
            Case Is = "d"
                intCODE = 82
            Case Is = "e"
                intCODE = 83
            Case Is = "f"
                intCODE = 84
            Case Is = "g"
                intCODE = 85
            Case Is = "h"
                intCODE = 86
            Case Is = "i"
                intCODE = 87
            Case Is = "j"
                intCODE = 88
            Case Is = "k"
                intCODE = 89
            Case Is = "l"
                intCODE = 90
            Case Is = "m"
                intCODE = 91
            Case Is = "n"
                intCODE = 92
            Case Is = "o"
                intCODE = 93
            Case Is = "p"
                intCODE = 94
            Case Is = "q"
                intCODE = 95
            Case Is = "r"
                intCODE = 96
            Case Is = "s"
                intCODE = 97
            Case Is = "t"
                intCODE = 98
            Case Is = "u"
                intCODE = 99
            Case Is = "v"
                intCODE = 1
            Case Is = "w"
                intCODE = 2
            Case Is = "x"
                intCODE = 3
            Case Is = "y"
                intCODE = 4
            Case Is = "z"
                intCODE = 5
            Case Is = "ä"
                intCODE = 6
            Case Is = "ö"
                intCODE = 7
            Case Is = "ü"
                intCODE = 8
            Case Is = "ß"
                intCODE = 9

        End Select

    End Sub
    ''' <summary>
    ''' Inverse of subCHR: every code subCHR can produce maps back to the same character, so a
    ''' password made only of listed characters survives a save and reload unchanged. Codes 0 and 10
    ''' to 12 match no case and leave strCHR as it was.
    ''' </summary>
    Private Sub subCODE()

        Select Case intCODE
            Case Is = 13
                strCHR = "A"
            Case Is = 14
                strCHR = "B"
            Case Is = 15
                strCHR = "C"
            Case Is = 16
                strCHR = "D"
            Case Is = 17
                strCHR = "E"
            Case Is = 18
                strCHR = "F"
            Case Is = 19
                strCHR = "G"
            Case Is = 20
                strCHR = "H"
            Case Is = 21
                strCHR = "I"
            Case Is = 22
                strCHR = "J"
            Case Is = 23
                strCHR = "K"
            Case Is = 24
                strCHR = "L"
            Case Is = 25
                strCHR = "M"
            Case Is = 26
                strCHR = "N"
            Case Is = 27
                strCHR = "O"
            Case Is = 28
                strCHR = "P"
            Case Is = 29
                strCHR = "Q"
            Case Is = 30
                strCHR = "R"
            Case Is = 31
                strCHR = "S"
            Case Is = 32
                strCHR = "T"
            Case Is = 33
                strCHR = "U"
            Case Is = 34
                strCHR = "V"
            Case Is = 35
                strCHR = "W"
            Case Is = 36
                strCHR = "X"
            Case Is = 37
                strCHR = "Y"
            Case Is = 38
                strCHR = "Z"
            Case Is = 39
                strCHR = "Ä"
            Case Is = 40
                strCHR = "Ö"
            Case Is = 41
                strCHR = "Ü"
            Case Is = 42
                strCHR = "0"
            Case Is = 43
                strCHR = "1"
            Case Is = 44
                strCHR = "2"
            Case Is = 45
                strCHR = "3"
            Case Is = 46
                strCHR = "4"
            Case Is = 47
                strCHR = "5"
            Case Is = 48
                strCHR = "6"
            Case Is = 49
                strCHR = "7"
            Case Is = 50
                strCHR = "8"
            Case Is = 51
                strCHR = "9"
            Case Is = 52
                strCHR = "!"
            Case Is = 53
                strCHR = """"
            Case Is = 54
                strCHR = "§"
            Case Is = 55
                strCHR = "$"
            Case Is = 56
                strCHR = "%"
            Case Is = 57
                strCHR = "&"
            Case Is = 58
                strCHR = "/"
            Case Is = 59
                strCHR = "("
            Case Is = 60
                strCHR = ")"
            Case Is = 61
                strCHR = "="
            Case Is = 62
                strCHR = "?"
            Case Is = 63
                strCHR = "\"
            Case Is = 64
                strCHR = "{"
            Case Is = 65
                strCHR = "["
            Case Is = 66
                strCHR = "]"
            Case Is = 67
                strCHR = "}"
            Case Is = 68
                strCHR = "*"
            Case Is = 69
                strCHR = "+"
            Case Is = 70
                strCHR = "~"
            Case Is = 71
                strCHR = "'"
            Case Is = 72
                strCHR = "#"
            Case Is = 73
                strCHR = ";"
            Case Is = 74
                strCHR = ":"
            Case Is = 75
                strCHR = "_"
            Case Is = 76
                strCHR = ","
            Case Is = 77
                strCHR = "."
            Case Is = 78
                strCHR = "-"
            Case Is = 79
                strCHR = "a"
            Case Is = 80
                strCHR = "b"
            Case Is = 81
                strCHR = "c"
            Case Is = 82
                strCHR = "d"
            Case Is = 83
                strCHR = "e"
            Case Is = 84
                strCHR = "f"
            Case Is = 85
                strCHR = "g"
            Case Is = 86
                strCHR = "h"
            Case Is = 87
                strCHR = "i"
            Case Is = 88
                strCHR = "j"
            Case Is = 89
                strCHR = "k"
            Case Is = 90
                strCHR = "l"
            Case Is = 91
                strCHR = "m"
            Case Is = 92
                strCHR = "n"
            Case Is = 93
                strCHR = "o"
            Case Is = 94
                strCHR = "p"
            Case Is = 95
                strCHR = "q"
            Case Is = 96
                strCHR = "r"
            Case Is = 97
                strCHR = "s"
            Case Is = 98
                strCHR = "t"
            Case Is = 99
                strCHR = "u"
            Case Is = 1
                strCHR = "v"
            Case Is = 2
                strCHR = "w"
            Case Is = 3
                strCHR = "x"
            Case Is = 4
                strCHR = "y"
            Case Is = 5
                strCHR = "z"
            Case Is = 6
                strCHR = "ä"
            Case Is = 7
                strCHR = "ö"
            Case Is = 8
                strCHR = "ü"
            Case Is = 9
                strCHR = "ß"

        End Select

    End Sub
    ''' <summary>
    ''' Saves only when a clock ID is present and at least one of the server folder or the FTP
    ''' server is filled. The form stays open afterwards, and another click writes the values again.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        If tbx01.Text = "" Then
            MsgBox("Bitte geben Sie die ID der Stempeluhr ein!")
        Else
            ' The condition uses And, so either target alone is enough: a folder with no FTP
            ' server passes, and so does the reverse.
            If tbx04.Text = "" And tbx06.Text = "" Then
                MsgBox("Bitte unbedingt den Server-Pfadnamen  o d e r  den FTP-Server erfassen!")
            Else

                'Daten speichern
                If Not tbx01.Text Is DBNull.Value Then My.Settings.CLCKID = tbx01.Text
                If Not tbx04.Text Is DBNull.Value Then My.Settings.LOCSVR = tbx04.Text
                If Not tbx06.Text Is DBNull.Value Then My.Settings.FTPSVR = tbx06.Text
                If Not tbx07.Text Is DBNull.Value Then My.Settings.FTPUSR = tbx07.Text
                ' Encodes each character of tbx08 as a two-digit code, e.g. "Ab" becomes 13 and
                ' 80, stored as "1380". Format pads codes below 10, so "v" is stored as "01",
                ' which keeps every character at exactly two digits for the load loop.
                If Not tbx08.Text Is DBNull.Value Then
                    intZ = 1
                    strCODE = ""
                    While intZ <= Len(tbx08.Text)

                        ' Because subCHR leaves intCODE unchanged for characters it does not list,
                        ' such a character is stored with whatever code intCODE held before,
                        ' usually that of the preceding character.
                        subCHR(Mid(tbx08.Text, intZ, 1))

                        strCODE = strCODE + Format(intCODE, "00")
                        intZ = intZ + 1

                    End While
                    My.Settings.FTPPWD = strCODE
                End If
                If Not tbx09.Text Is DBNull.Value Then My.Settings.FTPSTO = tbx09.Text
                ' Stored as "1" or "0", the same values frmCONFIG_Load checks.
                If chkSFTP.Checked = True Then
                    My.Settings.FTPSSH = "1"
                Else
                    My.Settings.FTPSSH = "0"
                End If
                If Not txt10.Text Is DBNull.Value Then My.Settings.FTPFPT = txt10.Text
                ' TRAMIN takes txtMIN as it stands, which frmCONFIG_Load set to the stored value
                ' or to "5".
                If Not txtMIN.Text Is DBNull.Value Then My.Settings.TRAMIN = txtMIN.Text Else My.Settings.TRAMIN = "5"

                ' Records the running program version alongside the settings.
                My.Settings.REVNR = My.Application.Info.Version.ToString

            End If
        End If

    End Sub

    ''' <summary>
    ''' Checks the text boxes, not the saved settings. Closing with both boxes empty exits the whole
    ''' application even if a target was saved earlier, and closing with a typed but unsaved target
    ''' does not exit.
    ''' </summary>
    Private Sub frmCONFIG_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        If Len(tbx04.Text) = 0 And Len(tbx06.Text) = 0 Then
            End
        End If

    End Sub

    Private Sub btnCANCEL_Click(sender As Object, e As EventArgs) Handles btnCANCEL.Click
        ' Only closes the form, so any edits not yet saved with btnOK are never written.
        ' FormClosing still applies its exit rule.
        Close()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Only a non-empty SelectedPath replaces tbx04's text, so an empty selection leaves the
        ' typed folder in place.
        FolderBrowserDialog1.ShowDialog()
        If FolderBrowserDialog1.SelectedPath <> "" Then
            tbx04.Text = FolderBrowserDialog1.SelectedPath
        End If
        ' Returns focus to the folder box so it can be edited right away.
        tbx04.Focus()

    End Sub

    Private Sub tbx01_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbx01.KeyPress
        ' Each typed character is tested on its own against reALPHAGROSS. A character that does
        ' not match is swallowed by setting Handled, so it never reaches tbx01.
        e.Handled = Not reALPHAGROSS.IsMatch(e.KeyChar)
    End Sub

End Class
