<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CardIDDlg
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cbID = New System.Windows.Forms.ComboBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btmCANCEL = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cbID
        '
        Me.cbID.FormattingEnabled = True
        Me.cbID.Location = New System.Drawing.Point(145, 36)
        Me.cbID.Name = "cbID"
        Me.cbID.Size = New System.Drawing.Size(108, 21)
        Me.cbID.TabIndex = 0
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(41, 37)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(88, 16)
        Me.label1.TabIndex = 1
        Me.label1.Text = "Card Number"
        '
        'btnOK
        '
        Me.btnOK.Enabled = False
        Me.btnOK.Location = New System.Drawing.Point(44, 81)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 31)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OPEN"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btmCANCEL
        '
        Me.btmCANCEL.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btmCANCEL.Location = New System.Drawing.Point(163, 81)
        Me.btmCANCEL.Name = "btmCANCEL"
        Me.btmCANCEL.Size = New System.Drawing.Size(75, 31)
        Me.btmCANCEL.TabIndex = 3
        Me.btmCANCEL.Text = "EXIT"
        Me.btmCANCEL.UseVisualStyleBackColor = True
        '
        'CardIDDlg
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btmCANCEL
        Me.ClientSize = New System.Drawing.Size(292, 136)
        Me.Controls.Add(Me.btmCANCEL)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.cbID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CardIDDlg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FENVEVIA U7250"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents cbID As System.Windows.Forms.ComboBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents btmCANCEL As System.Windows.Forms.Button
End Class
