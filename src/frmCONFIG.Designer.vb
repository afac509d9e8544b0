<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCONFIG
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCONFIG))
        Me.txtMIN = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl09 = New System.Windows.Forms.Label()
        Me.tbx09 = New System.Windows.Forms.TextBox()
        Me.lbl08 = New System.Windows.Forms.Label()
        Me.tbx08 = New System.Windows.Forms.TextBox()
        Me.tbx07 = New System.Windows.Forms.TextBox()
        Me.lbl07 = New System.Windows.Forms.Label()
        Me.tbx06 = New System.Windows.Forms.TextBox()
        Me.lbl06 = New System.Windows.Forms.Label()
        Me.lbl05 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.tbx04 = New System.Windows.Forms.TextBox()
        Me.lbl04 = New System.Windows.Forms.Label()
        Me.tbx01 = New System.Windows.Forms.TextBox()
        Me.lbl01 = New System.Windows.Forms.Label()
        Me.btnCANCEL = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.chkSFTP = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt10 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'txtMIN
        '
        Me.txtMIN.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMIN.Location = New System.Drawing.Point(445, 423)
        Me.txtMIN.Name = "txtMIN"
        Me.txtMIN.Size = New System.Drawing.Size(56, 21)
        Me.txtMIN.TabIndex = 293
        Me.txtMIN.Text = "1"
        Me.txtMIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMIN.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(85, 422)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(348, 20)
        Me.Label3.TabIndex = 292
        Me.Label3.Text = "Übertragungsrate für Buchungen in Minuten:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label2.Location = New System.Drawing.Point(442, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(472, 21)
        Me.Label2.TabIndex = 291
        Me.Label2.Text = "keine Leerezeichen, Sonderzeichen oder deutschen Selbstlaute möglich!"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label1.Location = New System.Drawing.Point(758, 224)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(207, 21)
        Me.Label1.TabIndex = 290
        Me.Label1.Text = "e.g.:  ftp://ftpserver.example"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl09
        '
        Me.lbl09.BackColor = System.Drawing.Color.White
        Me.lbl09.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl09.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.lbl09.Location = New System.Drawing.Point(88, 314)
        Me.lbl09.Name = "lbl09"
        Me.lbl09.Size = New System.Drawing.Size(348, 20)
        Me.lbl09.TabIndex = 289
        Me.lbl09.Text = "Startordner:"
        Me.lbl09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbx09
        '
        Me.tbx09.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbx09.Location = New System.Drawing.Point(445, 314)
        Me.tbx09.Name = "tbx09"
        Me.tbx09.Size = New System.Drawing.Size(278, 21)
        Me.tbx09.TabIndex = 282
        '
        'lbl08
        '
        Me.lbl08.BackColor = System.Drawing.Color.White
        Me.lbl08.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl08.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.lbl08.Location = New System.Drawing.Point(88, 285)
        Me.lbl08.Name = "lbl08"
        Me.lbl08.Size = New System.Drawing.Size(344, 20)
        Me.lbl08.TabIndex = 288
        Me.lbl08.Text = "Passwort:"
        Me.lbl08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbx08
        '
        Me.tbx08.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbx08.Location = New System.Drawing.Point(445, 284)
        Me.tbx08.Name = "tbx08"
        Me.tbx08.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbx08.Size = New System.Drawing.Size(278, 21)
        Me.tbx08.TabIndex = 281
        '
        'tbx07
        '
        Me.tbx07.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbx07.Location = New System.Drawing.Point(445, 254)
        Me.tbx07.Name = "tbx07"
        Me.tbx07.Size = New System.Drawing.Size(278, 21)
        Me.tbx07.TabIndex = 280
        '
        'lbl07
        '
        Me.lbl07.BackColor = System.Drawing.Color.White
        Me.lbl07.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl07.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.lbl07.Location = New System.Drawing.Point(88, 254)
        Me.lbl07.Name = "lbl07"
        Me.lbl07.Size = New System.Drawing.Size(344, 20)
        Me.lbl07.TabIndex = 287
        Me.lbl07.Text = "Benutzername:"
        Me.lbl07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbx06
        '
        Me.tbx06.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbx06.Location = New System.Drawing.Point(445, 224)
        Me.tbx06.Name = "tbx06"
        Me.tbx06.Size = New System.Drawing.Size(278, 21)
        Me.tbx06.TabIndex = 279
        '
        'lbl06
        '
        Me.lbl06.BackColor = System.Drawing.Color.White
        Me.lbl06.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl06.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.lbl06.Location = New System.Drawing.Point(88, 223)
        Me.lbl06.Name = "lbl06"
        Me.lbl06.Size = New System.Drawing.Size(344, 20)
        Me.lbl06.TabIndex = 286
        Me.lbl06.Text = "Name FTP-Server:"
        Me.lbl06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl05
        '
        Me.lbl05.BackColor = System.Drawing.Color.White
        Me.lbl05.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl05.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.lbl05.Location = New System.Drawing.Point(88, 192)
        Me.lbl05.Name = "lbl05"
        Me.lbl05.Size = New System.Drawing.Size(344, 20)
        Me.lbl05.TabIndex = 285
        Me.lbl05.Text = "o d e r"
        Me.lbl05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(819, 144)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(30, 23)
        Me.Button2.TabIndex = 278
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'tbx04
        '
        Me.tbx04.BackColor = System.Drawing.Color.White
        Me.tbx04.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbx04.Location = New System.Drawing.Point(445, 144)
        Me.tbx04.Name = "tbx04"
        Me.tbx04.Size = New System.Drawing.Size(347, 21)
        Me.tbx04.TabIndex = 277
        '
        'lbl04
        '
        Me.lbl04.BackColor = System.Drawing.Color.White
        Me.lbl04.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl04.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.lbl04.Location = New System.Drawing.Point(88, 145)
        Me.lbl04.Name = "lbl04"
        Me.lbl04.Size = New System.Drawing.Size(344, 20)
        Me.lbl04.TabIndex = 284
        Me.lbl04.Text = "Laufwerk für Datenaustausch mit Server:"
        Me.lbl04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbx01
        '
        Me.tbx01.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbx01.Location = New System.Drawing.Point(445, 54)
        Me.tbx01.Multiline = True
        Me.tbx01.Name = "tbx01"
        Me.tbx01.Size = New System.Drawing.Size(233, 21)
        Me.tbx01.TabIndex = 276
        Me.tbx01.TabStop = False
        '
        'lbl01
        '
        Me.lbl01.BackColor = System.Drawing.Color.White
        Me.lbl01.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.lbl01.Location = New System.Drawing.Point(88, 55)
        Me.lbl01.Name = "lbl01"
        Me.lbl01.Size = New System.Drawing.Size(287, 20)
        Me.lbl01.TabIndex = 283
        Me.lbl01.Text = "Die ID der Stempeluhr lautet:"
        Me.lbl01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCANCEL
        '
        Me.btnCANCEL.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCANCEL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCANCEL.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCANCEL.Image = Global.WindowsApplication1.My.Resources.Resources.links_24px
        Me.btnCANCEL.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCANCEL.Location = New System.Drawing.Point(215, 461)
        Me.btnCANCEL.Name = "btnCANCEL"
        Me.btnCANCEL.Size = New System.Drawing.Size(106, 65)
        Me.btnCANCEL.TabIndex = 295
        Me.btnCANCEL.Text = "zurück"
        Me.btnCANCEL.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCANCEL.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = Global.WindowsApplication1.My.Resources.Resources.speichern_24px
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.Location = New System.Drawing.Point(654, 461)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(106, 65)
        Me.btnOK.TabIndex = 294
        Me.btnOK.Text = "speichern"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'chkSFTP
        '
        Me.chkSFTP.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSFTP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.chkSFTP.Location = New System.Drawing.Point(87, 350)
        Me.chkSFTP.Name = "chkSFTP"
        Me.chkSFTP.Size = New System.Drawing.Size(372, 23)
        Me.chkSFTP.TabIndex = 297
        Me.chkSFTP.Text = "SFTP-Verbindung?"
        Me.chkSFTP.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(88, 379)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(348, 20)
        Me.Label4.TabIndex = 299
        Me.Label4.Text = "SFTP Fingerprint:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt10
        '
        Me.txt10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt10.Location = New System.Drawing.Point(445, 379)
        Me.txt10.Name = "txt10"
        Me.txt10.Size = New System.Drawing.Size(404, 21)
        Me.txt10.TabIndex = 298
        '
        'frmCONFIG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1020, 565)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt10)
        Me.Controls.Add(Me.chkSFTP)
        Me.Controls.Add(Me.btnCANCEL)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtMIN)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl09)
        Me.Controls.Add(Me.tbx09)
        Me.Controls.Add(Me.lbl08)
        Me.Controls.Add(Me.tbx08)
        Me.Controls.Add(Me.tbx07)
        Me.Controls.Add(Me.lbl07)
        Me.Controls.Add(Me.tbx06)
        Me.Controls.Add(Me.lbl06)
        Me.Controls.Add(Me.lbl05)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.tbx04)
        Me.Controls.Add(Me.lbl04)
        Me.Controls.Add(Me.tbx01)
        Me.Controls.Add(Me.lbl01)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCONFIG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QUISY Time - Konfiguration Stempeluhr"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtMIN As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl09 As System.Windows.Forms.Label
    Friend WithEvents tbx09 As System.Windows.Forms.TextBox
    Friend WithEvents lbl08 As System.Windows.Forms.Label
    Friend WithEvents tbx08 As System.Windows.Forms.TextBox
    Friend WithEvents tbx07 As System.Windows.Forms.TextBox
    Friend WithEvents lbl07 As System.Windows.Forms.Label
    Friend WithEvents tbx06 As System.Windows.Forms.TextBox
    Friend WithEvents lbl06 As System.Windows.Forms.Label
    Friend WithEvents lbl05 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents tbx04 As System.Windows.Forms.TextBox
    Friend WithEvents lbl04 As System.Windows.Forms.Label
    Friend WithEvents tbx01 As System.Windows.Forms.TextBox
    Friend WithEvents lbl01 As System.Windows.Forms.Label
    Friend WithEvents btnCANCEL As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents chkSFTP As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt10 As System.Windows.Forms.TextBox
End Class
