<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Me.pbxDisplay = New System.Windows.Forms.PictureBox()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbxYup = New System.Windows.Forms.TextBox()
        Me.tbxYdown = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pbxIN0 = New System.Windows.Forms.PictureBox()
        Me.pbxIN1 = New System.Windows.Forms.PictureBox()
        Me.pbxIN2 = New System.Windows.Forms.PictureBox()
        Me.pbxIN3 = New System.Windows.Forms.PictureBox()
        Me.pbxIN4 = New System.Windows.Forms.PictureBox()
        Me.pbxIN5 = New System.Windows.Forms.PictureBox()
        Me.pbxIN6 = New System.Windows.Forms.PictureBox()
        Me.pbxIN7 = New System.Windows.Forms.PictureBox()
        Me.cbDO0 = New System.Windows.Forms.CheckBox()
        Me.cbDO1 = New System.Windows.Forms.CheckBox()
        Me.cbDO2 = New System.Windows.Forms.CheckBox()
        Me.cbDO3 = New System.Windows.Forms.CheckBox()
        Me.TextBox_CardID = New System.Windows.Forms.TextBox()
        CType(Me.pbxDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbxIN0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbxIN1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbxIN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbxIN3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbxIN4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbxIN5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbxIN6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbxIN7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbxDisplay
        '
        Me.pbxDisplay.Location = New System.Drawing.Point(94, 36)
        Me.pbxDisplay.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbxDisplay.Name = "pbxDisplay"
        Me.pbxDisplay.Size = New System.Drawing.Size(595, 382)
        Me.pbxDisplay.TabIndex = 0
        Me.pbxDisplay.TabStop = False
        '
        'pictureBox1
        '
        Me.pictureBox1.BackColor = System.Drawing.Color.Yellow
        Me.pictureBox1.Location = New System.Drawing.Point(749, 36)
        Me.pictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(33, 38)
        Me.pictureBox1.TabIndex = 1
        Me.pictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Lime
        Me.PictureBox2.Location = New System.Drawing.Point(749, 95)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(33, 38)
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Blue
        Me.PictureBox3.Location = New System.Drawing.Point(749, 156)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(33, 38)
        Me.PictureBox3.TabIndex = 3
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Red
        Me.PictureBox4.Location = New System.Drawing.Point(749, 219)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(33, 38)
        Me.PictureBox4.TabIndex = 4
        Me.PictureBox4.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(707, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(707, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(707, 156)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(707, 219)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "4"
        '
        'tbxYup
        '
        Me.tbxYup.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbxYup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxYup.Location = New System.Drawing.Point(14, 29)
        Me.tbxYup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbxYup.Name = "tbxYup"
        Me.tbxYup.ReadOnly = True
        Me.tbxYup.Size = New System.Drawing.Size(75, 14)
        Me.tbxYup.TabIndex = 9
        Me.tbxYup.TabStop = False
        Me.tbxYup.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbxYdown
        '
        Me.tbxYdown.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbxYdown.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxYdown.Location = New System.Drawing.Point(14, 421)
        Me.tbxYdown.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbxYdown.Name = "tbxYdown"
        Me.tbxYdown.ReadOnly = True
        Me.tbxYdown.Size = New System.Drawing.Size(75, 14)
        Me.tbxYdown.TabIndex = 10
        Me.tbxYdown.TabStop = False
        Me.tbxYdown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(528, 454)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 15)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Range: +-10V"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(412, 499)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 15)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Module ID:"
        '
        'btnStart
        '
        Me.btnStart.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.Location = New System.Drawing.Point(656, 454)
        Me.btnStart.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(126, 32)
        Me.btnStart.TabIndex = 14
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.Location = New System.Drawing.Point(657, 495)
        Me.btnStop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(124, 34)
        Me.btnStop.TabIndex = 15
        Me.btnStop.Text = "Stop"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'pbxIN0
        '
        Me.pbxIN0.InitialImage = My.Resources.Resources.gray
        Me.pbxIN0.Location = New System.Drawing.Point(358, 456)
        Me.pbxIN0.Name = "pbxIN0"
        Me.pbxIN0.Size = New System.Drawing.Size(30, 30)
        Me.pbxIN0.TabIndex = 16
        Me.pbxIN0.TabStop = False
        '
        'pbxIN1
        '
        Me.pbxIN1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.pbxIN1.InitialImage = My.Resources.Resources.gray
        Me.pbxIN1.Location = New System.Drawing.Point(322, 456)
        Me.pbxIN1.Name = "pbxIN1"
        Me.pbxIN1.Size = New System.Drawing.Size(30, 30)
        Me.pbxIN1.TabIndex = 17
        Me.pbxIN1.TabStop = False
        '
        'pbxIN2
        '
        Me.pbxIN2.InitialImage = My.Resources.Resources.gray
        Me.pbxIN2.Location = New System.Drawing.Point(286, 456)
        Me.pbxIN2.Name = "pbxIN2"
        Me.pbxIN2.Size = New System.Drawing.Size(30, 30)
        Me.pbxIN2.TabIndex = 18
        Me.pbxIN2.TabStop = False
        '
        'pbxIN3
        '
        Me.pbxIN3.InitialImage = My.Resources.Resources.gray
        Me.pbxIN3.Location = New System.Drawing.Point(250, 456)
        Me.pbxIN3.Name = "pbxIN3"
        Me.pbxIN3.Size = New System.Drawing.Size(30, 30)
        Me.pbxIN3.TabIndex = 19
        Me.pbxIN3.TabStop = False
        '
        'pbxIN4
        '
        Me.pbxIN4.InitialImage = My.Resources.Resources.gray
        Me.pbxIN4.Location = New System.Drawing.Point(214, 456)
        Me.pbxIN4.Name = "pbxIN4"
        Me.pbxIN4.Size = New System.Drawing.Size(30, 30)
        Me.pbxIN4.TabIndex = 20
        Me.pbxIN4.TabStop = False
        '
        'pbxIN5
        '
        Me.pbxIN5.InitialImage = My.Resources.Resources.gray
        Me.pbxIN5.Location = New System.Drawing.Point(178, 456)
        Me.pbxIN5.Name = "pbxIN5"
        Me.pbxIN5.Size = New System.Drawing.Size(30, 30)
        Me.pbxIN5.TabIndex = 21
        Me.pbxIN5.TabStop = False
        '
        'pbxIN6
        '
        Me.pbxIN6.InitialImage = My.Resources.Resources.gray
        Me.pbxIN6.Location = New System.Drawing.Point(142, 456)
        Me.pbxIN6.Name = "pbxIN6"
        Me.pbxIN6.Size = New System.Drawing.Size(30, 30)
        Me.pbxIN6.TabIndex = 22
        Me.pbxIN6.TabStop = False
        '
        'pbxIN7
        '
        Me.pbxIN7.InitialImage = My.Resources.Resources.gray
        Me.pbxIN7.Location = New System.Drawing.Point(106, 456)
        Me.pbxIN7.Name = "pbxIN7"
        Me.pbxIN7.Size = New System.Drawing.Size(30, 30)
        Me.pbxIN7.TabIndex = 23
        Me.pbxIN7.TabStop = False
        '
        'cbDO0
        '
        Me.cbDO0.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbDO0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDO0.Location = New System.Drawing.Point(362, 495)
        Me.cbDO0.Name = "cbDO0"
        Me.cbDO0.Size = New System.Drawing.Size(26, 23)
        Me.cbDO0.TabIndex = 24
        Me.cbDO0.UseVisualStyleBackColor = True
        '
        'cbDO1
        '
        Me.cbDO1.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbDO1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDO1.Location = New System.Drawing.Point(326, 495)
        Me.cbDO1.Name = "cbDO1"
        Me.cbDO1.Size = New System.Drawing.Size(26, 23)
        Me.cbDO1.TabIndex = 25
        Me.cbDO1.UseVisualStyleBackColor = True
        '
        'cbDO2
        '
        Me.cbDO2.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbDO2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDO2.Location = New System.Drawing.Point(290, 495)
        Me.cbDO2.Name = "cbDO2"
        Me.cbDO2.Size = New System.Drawing.Size(26, 23)
        Me.cbDO2.TabIndex = 26
        Me.cbDO2.UseVisualStyleBackColor = True
        '
        'cbDO3
        '
        Me.cbDO3.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbDO3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDO3.Location = New System.Drawing.Point(254, 495)
        Me.cbDO3.Name = "cbDO3"
        Me.cbDO3.Size = New System.Drawing.Size(26, 23)
        Me.cbDO3.TabIndex = 27
        Me.cbDO3.UseVisualStyleBackColor = True
        '
        'TextBox_CardID
        '
        Me.TextBox_CardID.Location = New System.Drawing.Point(493, 492)
        Me.TextBox_CardID.Name = "TextBox_CardID"
        Me.TextBox_CardID.ReadOnly = True
        Me.TextBox_CardID.Size = New System.Drawing.Size(116, 21)
        Me.TextBox_CardID.TabIndex = 28
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(805, 542)
        Me.Controls.Add(Me.TextBox_CardID)
        Me.Controls.Add(Me.cbDO3)
        Me.Controls.Add(Me.cbDO2)
        Me.Controls.Add(Me.cbDO1)
        Me.Controls.Add(Me.cbDO0)
        Me.Controls.Add(Me.pbxIN7)
        Me.Controls.Add(Me.pbxIN6)
        Me.Controls.Add(Me.pbxIN5)
        Me.Controls.Add(Me.pbxIN4)
        Me.Controls.Add(Me.pbxIN3)
        Me.Controls.Add(Me.pbxIN2)
        Me.Controls.Add(Me.pbxIN1)
        Me.Controls.Add(Me.pbxIN0)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tbxYdown)
        Me.Controls.Add(Me.tbxYup)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.pictureBox1)
        Me.Controls.Add(Me.pbxDisplay)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Form1"
        Me.Text = "USB-1902 Polling AI / DIO"
        CType(Me.pbxDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbxIN0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbxIN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbxIN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbxIN3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbxIN4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbxIN5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbxIN6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbxIN7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbxDisplay As System.Windows.Forms.PictureBox
    Friend WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbxYup As System.Windows.Forms.TextBox
    Friend WithEvents tbxYdown As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents pbxIN0 As System.Windows.Forms.PictureBox
    Friend WithEvents pbxIN1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbxIN2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbxIN3 As System.Windows.Forms.PictureBox
    Friend WithEvents pbxIN4 As System.Windows.Forms.PictureBox
    Friend WithEvents pbxIN5 As System.Windows.Forms.PictureBox
    Friend WithEvents pbxIN6 As System.Windows.Forms.PictureBox
    Friend WithEvents pbxIN7 As System.Windows.Forms.PictureBox
    Friend WithEvents cbDO0 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDO1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDO2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbDO3 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_CardID As System.Windows.Forms.TextBox

End Class
