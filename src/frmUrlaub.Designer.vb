<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUrlaub
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUrlaub))
        Me.lblPNNR = New System.Windows.Forms.Label()
        Me.txtPNNR = New System.Windows.Forms.TextBox()
        Me.lblVONDAT = New System.Windows.Forms.Label()
        Me.lblBISDAT = New System.Windows.Forms.Label()
        Me.lblBEMERK = New System.Windows.Forms.Label()
        Me.txtBEMERK = New System.Windows.Forms.TextBox()
        Me.txtVONDAT = New System.Windows.Forms.TextBox()
        Me.txtBISDAT = New System.Windows.Forms.TextBox()
        Me.rbtTARIF = New System.Windows.Forms.RadioButton()
        Me.rbtSONDER = New System.Windows.Forms.RadioButton()
        Me.rbtUEBERST = New System.Windows.Forms.RadioButton()
        Me.chkVONGANZ = New System.Windows.Forms.CheckBox()
        Me.chkVONHALB = New System.Windows.Forms.CheckBox()
        Me.chkBISGANZ = New System.Windows.Forms.CheckBox()
        Me.chkBISHALB = New System.Windows.Forms.CheckBox()
        Me.lvwANTRAG = New System.Windows.Forms.ListView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnCAL = New System.Windows.Forms.Button()
        Me.btnGELESEN = New System.Windows.Forms.Button()
        Me.btnNEU = New System.Windows.Forms.Button()
        Me.btnCANCEL = New System.Windows.Forms.Button()
        Me.lblSTATTX = New System.Windows.Forms.Label()
        Me.btnINPUT = New System.Windows.Forms.Button()
        Me.btnLOESCH = New System.Windows.Forms.Button()
        Me.txtLFDNR = New System.Windows.Forms.TextBox()
        Me.CAL01 = New System.Windows.Forms.Calendar.MonthView()
        Me.SuspendLayout()
        '
        'lblPNNR
        '
        Me.lblPNNR.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPNNR.Location = New System.Drawing.Point(177, 42)
        Me.lblPNNR.Name = "lblPNNR"
        Me.lblPNNR.Size = New System.Drawing.Size(136, 18)
        Me.lblPNNR.TabIndex = 1
        Me.lblPNNR.Text = "Ihre Personalnummer:"
        Me.lblPNNR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPNNR
        '
        Me.txtPNNR.BackColor = System.Drawing.Color.White
        Me.txtPNNR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPNNR.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPNNR.Location = New System.Drawing.Point(319, 40)
        Me.txtPNNR.Name = "txtPNNR"
        Me.txtPNNR.Size = New System.Drawing.Size(475, 23)
        Me.txtPNNR.TabIndex = 2
        Me.txtPNNR.TabStop = False
        '
        'lblVONDAT
        '
        Me.lblVONDAT.Location = New System.Drawing.Point(173, 325)
        Me.lblVONDAT.Name = "lblVONDAT"
        Me.lblVONDAT.Size = New System.Drawing.Size(88, 22)
        Me.lblVONDAT.TabIndex = 39
        Me.lblVONDAT.Text = "von Datum:"
        Me.lblVONDAT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBISDAT
        '
        Me.lblBISDAT.Location = New System.Drawing.Point(503, 326)
        Me.lblBISDAT.Name = "lblBISDAT"
        Me.lblBISDAT.Size = New System.Drawing.Size(88, 22)
        Me.lblBISDAT.TabIndex = 42
        Me.lblBISDAT.Text = "bis Datum:"
        Me.lblBISDAT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBEMERK
        '
        Me.lblBEMERK.Location = New System.Drawing.Point(173, 424)
        Me.lblBEMERK.Name = "lblBEMERK"
        Me.lblBEMERK.Size = New System.Drawing.Size(88, 22)
        Me.lblBEMERK.TabIndex = 48
        Me.lblBEMERK.Text = "Bemerkung:"
        Me.lblBEMERK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBEMERK
        '
        Me.txtBEMERK.Location = New System.Drawing.Point(262, 424)
        Me.txtBEMERK.Name = "txtBEMERK"
        Me.txtBEMERK.Size = New System.Drawing.Size(532, 23)
        Me.txtBEMERK.TabIndex = 7
        '
        'txtVONDAT
        '
        Me.txtVONDAT.Location = New System.Drawing.Point(262, 324)
        Me.txtVONDAT.Name = "txtVONDAT"
        Me.txtVONDAT.Size = New System.Drawing.Size(84, 23)
        Me.txtVONDAT.TabIndex = 1
        Me.txtVONDAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBISDAT
        '
        Me.txtBISDAT.Location = New System.Drawing.Point(597, 324)
        Me.txtBISDAT.Name = "txtBISDAT"
        Me.txtBISDAT.Size = New System.Drawing.Size(84, 23)
        Me.txtBISDAT.TabIndex = 4
        Me.txtBISDAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbtTARIF
        '
        Me.rbtTARIF.AutoSize = True
        Me.rbtTARIF.Checked = True
        Me.rbtTARIF.Location = New System.Drawing.Point(263, 385)
        Me.rbtTARIF.Name = "rbtTARIF"
        Me.rbtTARIF.Size = New System.Drawing.Size(118, 22)
        Me.rbtTARIF.TabIndex = 49
        Me.rbtTARIF.TabStop = True
        Me.rbtTARIF.Text = "Erholungsurlaub"
        Me.rbtTARIF.UseVisualStyleBackColor = True
        '
        'rbtSONDER
        '
        Me.rbtSONDER.AutoSize = True
        Me.rbtSONDER.Location = New System.Drawing.Point(458, 385)
        Me.rbtSONDER.Name = "rbtSONDER"
        Me.rbtSONDER.Size = New System.Drawing.Size(102, 22)
        Me.rbtSONDER.TabIndex = 50
        Me.rbtSONDER.TabStop = True
        Me.rbtSONDER.Text = "Sonderurlaub"
        Me.rbtSONDER.UseVisualStyleBackColor = True
        '
        'rbtUEBERST
        '
        Me.rbtUEBERST.AutoSize = True
        Me.rbtUEBERST.Location = New System.Drawing.Point(637, 385)
        Me.rbtUEBERST.Name = "rbtUEBERST"
        Me.rbtUEBERST.Size = New System.Drawing.Size(153, 22)
        Me.rbtUEBERST.TabIndex = 51
        Me.rbtUEBERST.TabStop = True
        Me.rbtUEBERST.Text = "Überstundenausgleich"
        Me.rbtUEBERST.UseVisualStyleBackColor = True
        '
        'chkVONGANZ
        '
        Me.chkVONGANZ.AutoSize = True
        Me.chkVONGANZ.Checked = True
        Me.chkVONGANZ.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVONGANZ.Location = New System.Drawing.Point(372, 317)
        Me.chkVONGANZ.Name = "chkVONGANZ"
        Me.chkVONGANZ.Size = New System.Drawing.Size(90, 22)
        Me.chkVONGANZ.TabIndex = 52
        Me.chkVONGANZ.Text = "ganzer Tag"
        Me.chkVONGANZ.UseVisualStyleBackColor = True
        '
        'chkVONHALB
        '
        Me.chkVONHALB.AutoSize = True
        Me.chkVONHALB.Location = New System.Drawing.Point(372, 346)
        Me.chkVONHALB.Name = "chkVONHALB"
        Me.chkVONHALB.Size = New System.Drawing.Size(87, 22)
        Me.chkVONHALB.TabIndex = 53
        Me.chkVONHALB.Text = "halber Tag"
        Me.chkVONHALB.UseVisualStyleBackColor = True
        '
        'chkBISGANZ
        '
        Me.chkBISGANZ.AutoSize = True
        Me.chkBISGANZ.Checked = True
        Me.chkBISGANZ.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBISGANZ.Location = New System.Drawing.Point(704, 317)
        Me.chkBISGANZ.Name = "chkBISGANZ"
        Me.chkBISGANZ.Size = New System.Drawing.Size(90, 22)
        Me.chkBISGANZ.TabIndex = 54
        Me.chkBISGANZ.Text = "ganzer Tag"
        Me.chkBISGANZ.UseVisualStyleBackColor = True
        '
        'chkBISHALB
        '
        Me.chkBISHALB.AutoSize = True
        Me.chkBISHALB.Location = New System.Drawing.Point(704, 346)
        Me.chkBISHALB.Name = "chkBISHALB"
        Me.chkBISHALB.Size = New System.Drawing.Size(87, 22)
        Me.chkBISHALB.TabIndex = 55
        Me.chkBISHALB.Text = "halber Tag"
        Me.chkBISHALB.UseVisualStyleBackColor = True
        '
        'lvwANTRAG
        '
        Me.lvwANTRAG.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwANTRAG.FullRowSelect = True
        Me.lvwANTRAG.GridLines = True
        Me.lvwANTRAG.HideSelection = False
        Me.lvwANTRAG.Location = New System.Drawing.Point(51, 63)
        Me.lvwANTRAG.MultiSelect = False
        Me.lvwANTRAG.Name = "lvwANTRAG"
        Me.lvwANTRAG.Size = New System.Drawing.Size(931, 194)
        Me.lvwANTRAG.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvwANTRAG.TabIndex = 56
        Me.lvwANTRAG.UseCompatibleStateImageBehavior = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(634, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(279, 18)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "hinter dem Listview ist ein Kalender versteckt"
        Me.Label1.Visible = False
        '
        'btnCAL
        '
        Me.btnCAL.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCAL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCAL.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCAL.Image = My.Resources.Resources.Kalender_24px
        Me.btnCAL.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCAL.Location = New System.Drawing.Point(151, 464)
        Me.btnCAL.Name = "btnCAL"
        Me.btnCAL.Size = New System.Drawing.Size(159, 65)
        Me.btnCAL.TabIndex = 58
        Me.btnCAL.Text = "Kalender ein"
        Me.btnCAL.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCAL.UseVisualStyleBackColor = True
        '
        'btnGELESEN
        '
        Me.btnGELESEN.Enabled = False
        Me.btnGELESEN.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnGELESEN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGELESEN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGELESEN.Image = My.Resources.Resources.bearbeiten_24px
        Me.btnGELESEN.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnGELESEN.Location = New System.Drawing.Point(655, 464)
        Me.btnGELESEN.Name = "btnGELESEN"
        Me.btnGELESEN.Size = New System.Drawing.Size(159, 65)
        Me.btnGELESEN.TabIndex = 9
        Me.btnGELESEN.Text = "Bescheid gelesen"
        Me.btnGELESEN.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnGELESEN.UseVisualStyleBackColor = True
        '
        'btnNEU
        '
        Me.btnNEU.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNEU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNEU.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNEU.Image = My.Resources.Resources.speichern_24px
        Me.btnNEU.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNEU.Location = New System.Drawing.Point(487, 464)
        Me.btnNEU.Name = "btnNEU"
        Me.btnNEU.Size = New System.Drawing.Size(159, 65)
        Me.btnNEU.TabIndex = 8
        Me.btnNEU.Text = "Antrag speichern"
        Me.btnNEU.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnNEU.UseVisualStyleBackColor = True
        '
        'btnCANCEL
        '
        Me.btnCANCEL.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCANCEL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCANCEL.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCANCEL.Image = My.Resources.Resources.links_24px
        Me.btnCANCEL.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCANCEL.Location = New System.Drawing.Point(36, 464)
        Me.btnCANCEL.Name = "btnCANCEL"
        Me.btnCANCEL.Size = New System.Drawing.Size(106, 65)
        Me.btnCANCEL.TabIndex = 10
        Me.btnCANCEL.Text = "zurück"
        Me.btnCANCEL.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCANCEL.UseVisualStyleBackColor = True
        '
        'lblSTATTX
        '
        Me.lblSTATTX.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTATTX.ForeColor = System.Drawing.Color.Gray
        Me.lblSTATTX.Location = New System.Drawing.Point(33, 290)
        Me.lblSTATTX.Name = "lblSTATTX"
        Me.lblSTATTX.Size = New System.Drawing.Size(952, 22)
        Me.lblSTATTX.TabIndex = 59
        Me.lblSTATTX.Text = "Status:  1=Antrag erfasst  2=in Bearbeitung  3=genehmigt  4=abgelehnt  8=gelesen  " & _
            " Urlaubstyp:  1=Erholung  2=Sonderurlaub  3=Überstundenausgleich"
        Me.lblSTATTX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnINPUT
        '
        Me.btnINPUT.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnINPUT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnINPUT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnINPUT.Image = My.Resources.Resources.Neu_inaktiv_24px
        Me.btnINPUT.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnINPUT.Location = New System.Drawing.Point(319, 464)
        Me.btnINPUT.Name = "btnINPUT"
        Me.btnINPUT.Size = New System.Drawing.Size(159, 65)
        Me.btnINPUT.TabIndex = 60
        Me.btnINPUT.Text = "Antrag neu"
        Me.btnINPUT.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnINPUT.UseVisualStyleBackColor = True
        '
        'btnLOESCH
        '
        Me.btnLOESCH.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnLOESCH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLOESCH.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLOESCH.Image = My.Resources.Resources.speichern_24px
        Me.btnLOESCH.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLOESCH.Location = New System.Drawing.Point(823, 464)
        Me.btnLOESCH.Name = "btnLOESCH"
        Me.btnLOESCH.Size = New System.Drawing.Size(159, 65)
        Me.btnLOESCH.TabIndex = 61
        Me.btnLOESCH.Text = "Antrag löschen"
        Me.btnLOESCH.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnLOESCH.UseVisualStyleBackColor = True
        '
        'txtLFDNR
        '
        Me.txtLFDNR.Location = New System.Drawing.Point(893, 315)
        Me.txtLFDNR.Name = "txtLFDNR"
        Me.txtLFDNR.Size = New System.Drawing.Size(94, 23)
        Me.txtLFDNR.TabIndex = 62
        Me.txtLFDNR.Visible = False
        '
        'CAL01
        '
        Me.CAL01.ArrowsColor = System.Drawing.SystemColors.Window
        Me.CAL01.ArrowsSelectedColor = System.Drawing.Color.Gold
        Me.CAL01.DayBackgroundColor = System.Drawing.Color.Empty
        Me.CAL01.DayGrayedText = System.Drawing.SystemColors.GrayText
        Me.CAL01.DaySelectedBackgroundColor = System.Drawing.SystemColors.Highlight
        Me.CAL01.DaySelectedColor = System.Drawing.SystemColors.WindowText
        Me.CAL01.DaySelectedTextColor = System.Drawing.SystemColors.HighlightText
        Me.CAL01.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.CAL01.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAL01.ItemPadding = New System.Windows.Forms.Padding(2)
        Me.CAL01.Location = New System.Drawing.Point(51, 63)
        Me.CAL01.MaxSelectionCount = 1
        Me.CAL01.MonthTitleColor = System.Drawing.SystemColors.ActiveCaption
        Me.CAL01.MonthTitleColorInactive = System.Drawing.SystemColors.InactiveCaption
        Me.CAL01.MonthTitleTextColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.CAL01.MonthTitleTextColorInactive = System.Drawing.SystemColors.InactiveCaptionText
        Me.CAL01.Name = "CAL01"
        Me.CAL01.Size = New System.Drawing.Size(931, 227)
        Me.CAL01.TabIndex = 63
        Me.CAL01.Text = "MonthView1"
        Me.CAL01.TodayBorderColor = System.Drawing.Color.Red
        Me.CAL01.Visible = False
        '
        'frmUrlaub
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1020, 565)
        Me.Controls.Add(Me.CAL01)
        Me.Controls.Add(Me.txtLFDNR)
        Me.Controls.Add(Me.btnLOESCH)
        Me.Controls.Add(Me.btnINPUT)
        Me.Controls.Add(Me.lblSTATTX)
        Me.Controls.Add(Me.btnCAL)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lvwANTRAG)
        Me.Controls.Add(Me.chkBISHALB)
        Me.Controls.Add(Me.chkBISGANZ)
        Me.Controls.Add(Me.chkVONHALB)
        Me.Controls.Add(Me.chkVONGANZ)
        Me.Controls.Add(Me.rbtUEBERST)
        Me.Controls.Add(Me.rbtSONDER)
        Me.Controls.Add(Me.rbtTARIF)
        Me.Controls.Add(Me.txtBISDAT)
        Me.Controls.Add(Me.txtVONDAT)
        Me.Controls.Add(Me.txtBEMERK)
        Me.Controls.Add(Me.lblBEMERK)
        Me.Controls.Add(Me.btnGELESEN)
        Me.Controls.Add(Me.btnNEU)
        Me.Controls.Add(Me.lblBISDAT)
        Me.Controls.Add(Me.lblVONDAT)
        Me.Controls.Add(Me.btnCANCEL)
        Me.Controls.Add(Me.txtPNNR)
        Me.Controls.Add(Me.lblPNNR)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmUrlaub"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QUISY Time - Urlaubsanträge verwalten"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPNNR As System.Windows.Forms.Label
    Friend WithEvents txtPNNR As System.Windows.Forms.TextBox
    Friend WithEvents btnCANCEL As System.Windows.Forms.Button
    Friend WithEvents lblVONDAT As System.Windows.Forms.Label
    Friend WithEvents lblBISDAT As System.Windows.Forms.Label
    Friend WithEvents btnNEU As System.Windows.Forms.Button
    Friend WithEvents btnGELESEN As System.Windows.Forms.Button
    Friend WithEvents lblBEMERK As System.Windows.Forms.Label
    Friend WithEvents txtBEMERK As System.Windows.Forms.TextBox
    Friend WithEvents txtVONDAT As System.Windows.Forms.TextBox
    Friend WithEvents txtBISDAT As System.Windows.Forms.TextBox
    Friend WithEvents rbtTARIF As System.Windows.Forms.RadioButton
    Friend WithEvents rbtSONDER As System.Windows.Forms.RadioButton
    Friend WithEvents rbtUEBERST As System.Windows.Forms.RadioButton
    Friend WithEvents chkVONGANZ As System.Windows.Forms.CheckBox
    Friend WithEvents chkVONHALB As System.Windows.Forms.CheckBox
    Friend WithEvents chkBISGANZ As System.Windows.Forms.CheckBox
    Friend WithEvents chkBISHALB As System.Windows.Forms.CheckBox
    Friend WithEvents lvwANTRAG As System.Windows.Forms.ListView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCAL As System.Windows.Forms.Button
    Friend WithEvents lblSTATTX As System.Windows.Forms.Label
    Friend WithEvents btnINPUT As System.Windows.Forms.Button
    Friend WithEvents btnLOESCH As System.Windows.Forms.Button
    Friend WithEvents txtLFDNR As System.Windows.Forms.TextBox
    Friend WithEvents CAL01 As System.Windows.Forms.Calendar.MonthView
End Class
