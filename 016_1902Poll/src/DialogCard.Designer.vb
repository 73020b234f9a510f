<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogCard
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.label1 = New System.Windows.Forms.Label
        Me.comboBox_CardID = New System.Windows.Forms.ComboBox
        Me.radioButton_1903 = New System.Windows.Forms.RadioButton
        Me.radioButton_1902 = New System.Windows.Forms.RadioButton
        Me.radioButton_1901 = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(175, 125)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(170, 34)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Enabled = False
        Me.OK_Button.Location = New System.Drawing.Point(3, 4)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(78, 26)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(88, 4)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(78, 26)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(65, 68)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(65, 15)
        Me.label1.TabIndex = 11
        Me.label1.Text = "Module ID:"
        '
        'comboBox_CardID
        '
        Me.comboBox_CardID.FormattingEnabled = True
        Me.comboBox_CardID.Location = New System.Drawing.Point(157, 64)
        Me.comboBox_CardID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.comboBox_CardID.Name = "comboBox_CardID"
        Me.comboBox_CardID.Size = New System.Drawing.Size(133, 23)
        Me.comboBox_CardID.TabIndex = 10
        '
        'radioButton_1903
        '
        Me.radioButton_1903.AutoSize = True
        Me.radioButton_1903.Enabled = False
        Me.radioButton_1903.Location = New System.Drawing.Point(257, 24)
        Me.radioButton_1903.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.radioButton_1903.Name = "radioButton_1903"
        Me.radioButton_1903.Size = New System.Drawing.Size(82, 19)
        Me.radioButton_1903.TabIndex = 9
        Me.radioButton_1903.TabStop = True
        Me.radioButton_1903.Text = "USB-1903"
        Me.radioButton_1903.UseVisualStyleBackColor = True
        '
        'radioButton_1902
        '
        Me.radioButton_1902.AutoSize = True
        Me.radioButton_1902.Enabled = False
        Me.radioButton_1902.Location = New System.Drawing.Point(139, 24)
        Me.radioButton_1902.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.radioButton_1902.Name = "radioButton_1902"
        Me.radioButton_1902.Size = New System.Drawing.Size(82, 19)
        Me.radioButton_1902.TabIndex = 8
        Me.radioButton_1902.TabStop = True
        Me.radioButton_1902.Text = "USB-1902"
        Me.radioButton_1902.UseVisualStyleBackColor = True
        '
        'radioButton_1901
        '
        Me.radioButton_1901.AutoSize = True
        Me.radioButton_1901.Enabled = False
        Me.radioButton_1901.Location = New System.Drawing.Point(21, 24)
        Me.radioButton_1901.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.radioButton_1901.Name = "radioButton_1901"
        Me.radioButton_1901.Size = New System.Drawing.Size(82, 19)
        Me.radioButton_1901.TabIndex = 7
        Me.radioButton_1901.TabStop = True
        Me.radioButton_1901.Text = "USB-1901"
        Me.radioButton_1901.UseVisualStyleBackColor = True
        '
        'DialogCard
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(359, 172)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.comboBox_CardID)
        Me.Controls.Add(Me.radioButton_1903)
        Me.Controls.Add(Me.radioButton_1902)
        Me.Controls.Add(Me.radioButton_1901)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogCard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Card Type"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents comboBox_CardID As System.Windows.Forms.ComboBox
    Private WithEvents radioButton_1903 As System.Windows.Forms.RadioButton
    Private WithEvents radioButton_1902 As System.Windows.Forms.RadioButton
    Private WithEvents radioButton_1901 As System.Windows.Forms.RadioButton

End Class
