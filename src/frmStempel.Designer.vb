<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStempel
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblPERSNR = New System.Windows.Forms.Label()
        Me.txtPERSNR = New System.Windows.Forms.TextBox()
        Me.btnURLAUB = New System.Windows.Forms.Button()
        Me.btnCONFIG = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblPERSNR
        '
        Me.lblPERSNR.Location = New System.Drawing.Point(30, 33)
        Me.lblPERSNR.Name = "lblPERSNR"
        Me.lblPERSNR.Size = New System.Drawing.Size(140, 22)
        Me.lblPERSNR.TabIndex = 0
        Me.lblPERSNR.Text = "Personalnummer:"
        Me.lblPERSNR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPERSNR
        '
        Me.txtPERSNR.Location = New System.Drawing.Point(176, 30)
        Me.txtPERSNR.Name = "txtPERSNR"
        Me.txtPERSNR.Size = New System.Drawing.Size(160, 23)
        Me.txtPERSNR.TabIndex = 1
        '
        'btnURLAUB
        '
        Me.btnURLAUB.Location = New System.Drawing.Point(30, 80)
        Me.btnURLAUB.Name = "btnURLAUB"
        Me.btnURLAUB.Size = New System.Drawing.Size(150, 45)
        Me.btnURLAUB.TabIndex = 2
        Me.btnURLAUB.Text = "Urlaubsantrag"
        Me.btnURLAUB.UseVisualStyleBackColor = True
        '
        'btnCONFIG
        '
        Me.btnCONFIG.Location = New System.Drawing.Point(186, 80)
        Me.btnCONFIG.Name = "btnCONFIG"
        Me.btnCONFIG.Size = New System.Drawing.Size(150, 45)
        Me.btnCONFIG.TabIndex = 3
        Me.btnCONFIG.Text = "Konfiguration"
        Me.btnCONFIG.UseVisualStyleBackColor = True
        '
        'frmStempel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(370, 160)
        Me.Controls.Add(Me.btnCONFIG)
        Me.Controls.Add(Me.btnURLAUB)
        Me.Controls.Add(Me.txtPERSNR)
        Me.Controls.Add(Me.lblPERSNR)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmStempel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stempeluhr"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPERSNR As System.Windows.Forms.Label
    Friend WithEvents txtPERSNR As System.Windows.Forms.TextBox
    Friend WithEvents btnURLAUB As System.Windows.Forms.Button
    Friend WithEvents btnCONFIG As System.Windows.Forms.Button
End Class
