<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainDlg
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tmCOS = New System.Windows.Forms.Timer(Me.components)
        Me.Ctr1RstFC = New System.Windows.Forms.CheckBox()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.label22 = New System.Windows.Forms.Label()
        Me.lbCOSLatchCount = New System.Windows.Forms.Label()
        Me.btnCheckCOS = New System.Windows.Forms.Button()
        Me.label16 = New System.Windows.Forms.Label()
        Me.COSLatchData7 = New System.Windows.Forms.CheckBox()
        Me.COSLatchData6 = New System.Windows.Forms.CheckBox()
        Me.COSLatchData5 = New System.Windows.Forms.CheckBox()
        Me.COSLatchData4 = New System.Windows.Forms.CheckBox()
        Me.COSLatchData3 = New System.Windows.Forms.CheckBox()
        Me.COSLatchData2 = New System.Windows.Forms.CheckBox()
        Me.COSLatchData1 = New System.Windows.Forms.CheckBox()
        Me.COSLatchData0 = New System.Windows.Forms.CheckBox()
        Me.label15 = New System.Windows.Forms.Label()
        Me.DIMsk7 = New System.Windows.Forms.CheckBox()
        Me.DIMsk6 = New System.Windows.Forms.CheckBox()
        Me.DIMsk5 = New System.Windows.Forms.CheckBox()
        Me.DIMsk4 = New System.Windows.Forms.CheckBox()
        Me.DIMsk3 = New System.Windows.Forms.CheckBox()
        Me.DIMsk2 = New System.Windows.Forms.CheckBox()
        Me.DIMsk1 = New System.Windows.Forms.CheckBox()
        Me.DIMsk0 = New System.Windows.Forms.CheckBox()
        Me.Ctr0Pol = New System.Windows.Forms.CheckBox()
        Me.btnDISetFilterEn = New System.Windows.Forms.Button()
        Me.Ctr1Pol = New System.Windows.Forms.CheckBox()
        Me.label14 = New System.Windows.Forms.Label()
        Me.DIFtrEn7 = New System.Windows.Forms.CheckBox()
        Me.DIFtrEn6 = New System.Windows.Forms.CheckBox()
        Me.DIFtrEn5 = New System.Windows.Forms.CheckBox()
        Me.label12 = New System.Windows.Forms.Label()
        Me.label13 = New System.Windows.Forms.Label()
        Me.Ctr0RstFC = New System.Windows.Forms.CheckBox()
        Me.btnDIMinPW = New System.Windows.Forms.Button()
        Me.tbDIMinPW = New System.Windows.Forms.TextBox()
        Me.btnDIReadLine = New System.Windows.Forms.Button()
        Me.label11 = New System.Windows.Forms.Label()
        Me.DIFtrEn4 = New System.Windows.Forms.CheckBox()
        Me.DIFtrEn3 = New System.Windows.Forms.CheckBox()
        Me.DIFtrEn2 = New System.Windows.Forms.CheckBox()
        Me.DIFtrEn1 = New System.Windows.Forms.CheckBox()
        Me.DIFtrEn0 = New System.Windows.Forms.CheckBox()
        Me.btnDIReadPort = New System.Windows.Forms.Button()
        Me.DI7 = New System.Windows.Forms.CheckBox()
        Me.DI6 = New System.Windows.Forms.CheckBox()
        Me.DI5 = New System.Windows.Forms.CheckBox()
        Me.DI4 = New System.Windows.Forms.CheckBox()
        Me.DI2 = New System.Windows.Forms.CheckBox()
        Me.Ctr0RstREC = New System.Windows.Forms.CheckBox()
        Me.DI3 = New System.Windows.Forms.CheckBox()
        Me.DI1 = New System.Windows.Forms.CheckBox()
        Me.DI0 = New System.Windows.Forms.CheckBox()
        Me.btnDOGetInitPtn = New System.Windows.Forms.Button()
        Me.btnDOSetInitPtn = New System.Windows.Forms.Button()
        Me.label9 = New System.Windows.Forms.Label()
        Me.DOGetInitPtn7 = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtn6 = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtn5 = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtn4 = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtn3 = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtn2 = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtn1 = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtn0 = New System.Windows.Forms.CheckBox()
        Me.label17 = New System.Windows.Forms.Label()
        Me.DOSetInitPtn7 = New System.Windows.Forms.CheckBox()
        Me.Ctr1EnFilter = New System.Windows.Forms.CheckBox()
        Me.label10 = New System.Windows.Forms.Label()
        Me.DOSetInitPtn6 = New System.Windows.Forms.CheckBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.tbRisnum1 = New System.Windows.Forms.TextBox()
        Me.label18 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.tbFreq1 = New System.Windows.Forms.TextBox()
        Me.tbRisnum0 = New System.Windows.Forms.TextBox()
        Me.Ctr0EnFilter = New System.Windows.Forms.CheckBox()
        Me.tbFreq0 = New System.Windows.Forms.TextBox()
        Me.DOSetInitPtn5 = New System.Windows.Forms.CheckBox()
        Me.DOSetInitPtn4 = New System.Windows.Forms.CheckBox()
        Me.DOSetInitPtn3 = New System.Windows.Forms.CheckBox()
        Me.DOSetInitPtn2 = New System.Windows.Forms.CheckBox()
        Me.DOSetInitPtn1 = New System.Windows.Forms.CheckBox()
        Me.DOSetInitPtn0 = New System.Windows.Forms.CheckBox()
        Me.label7 = New System.Windows.Forms.Label()
        Me.label8 = New System.Windows.Forms.Label()
        Me.btnCtr1MinPW = New System.Windows.Forms.Button()
        Me.tbCtr1MinPW = New System.Windows.Forms.TextBox()
        Me.label6 = New System.Windows.Forms.Label()
        Me.label5 = New System.Windows.Forms.Label()
        Me.btnCtr0MinPW = New System.Windows.Forms.Button()
        Me.tbCtr0MinPW = New System.Windows.Forms.TextBox()
        Me.groupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnCtrData1 = New System.Windows.Forms.Button()
        Me.groupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnCtrData0 = New System.Windows.Forms.Button()
        Me.btnCtr1 = New System.Windows.Forms.Button()
        Me.btnCtr0 = New System.Windows.Forms.Button()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.Ctr1RstREC = New System.Windows.Forms.CheckBox()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnDOReadLine = New System.Windows.Forms.Button()
        Me.btnDOReadPort = New System.Windows.Forms.Button()
        Me.btnDOWriteLine = New System.Windows.Forms.Button()
        Me.btnDOWritePort = New System.Windows.Forms.Button()
        Me.label2 = New System.Windows.Forms.Label()
        Me.RelayStatus7 = New System.Windows.Forms.CheckBox()
        Me.RelayStatus6 = New System.Windows.Forms.CheckBox()
        Me.RelayStatus5 = New System.Windows.Forms.CheckBox()
        Me.RelayStatus4 = New System.Windows.Forms.CheckBox()
        Me.RelayStatus3 = New System.Windows.Forms.CheckBox()
        Me.RelayStatus2 = New System.Windows.Forms.CheckBox()
        Me.RelayStatus1 = New System.Windows.Forms.CheckBox()
        Me.RelayStatus0 = New System.Windows.Forms.CheckBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.RelayControl7 = New System.Windows.Forms.CheckBox()
        Me.RelayControl6 = New System.Windows.Forms.CheckBox()
        Me.RelayControl5 = New System.Windows.Forms.CheckBox()
        Me.RelayControl4 = New System.Windows.Forms.CheckBox()
        Me.RelayControl2 = New System.Windows.Forms.CheckBox()
        Me.RelayControl3 = New System.Windows.Forms.CheckBox()
        Me.RelayControl1 = New System.Windows.Forms.CheckBox()
        Me.RelayControl0 = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btnCOSCallback = New System.Windows.Forms.Button()
        Me.panel1.SuspendLayout()
        Me.groupBox4.SuspendLayout()
        Me.groupBox3.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmCOS
        '
        '
        'Ctr1RstFC
        '
        Me.Ctr1RstFC.AutoSize = True
        Me.Ctr1RstFC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctr1RstFC.Location = New System.Drawing.Point(9, 59)
        Me.Ctr1RstFC.Name = "Ctr1RstFC"
        Me.Ctr1RstFC.Size = New System.Drawing.Size(164, 19)
        Me.Ctr1RstFC.TabIndex = 2
        Me.Ctr1RstFC.Text = "Reset Frequency Counter"
        Me.Ctr1RstFC.UseVisualStyleBackColor = True
        '
        'panel1
        '
        Me.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel1.Controls.Add(Me.btnCOSCallback)
        Me.panel1.Controls.Add(Me.label22)
        Me.panel1.Controls.Add(Me.lbCOSLatchCount)
        Me.panel1.Controls.Add(Me.btnCheckCOS)
        Me.panel1.Controls.Add(Me.label16)
        Me.panel1.Controls.Add(Me.COSLatchData7)
        Me.panel1.Controls.Add(Me.COSLatchData6)
        Me.panel1.Controls.Add(Me.COSLatchData5)
        Me.panel1.Controls.Add(Me.COSLatchData4)
        Me.panel1.Controls.Add(Me.COSLatchData3)
        Me.panel1.Controls.Add(Me.COSLatchData2)
        Me.panel1.Controls.Add(Me.COSLatchData1)
        Me.panel1.Controls.Add(Me.COSLatchData0)
        Me.panel1.Controls.Add(Me.label15)
        Me.panel1.Controls.Add(Me.DIMsk7)
        Me.panel1.Controls.Add(Me.DIMsk6)
        Me.panel1.Controls.Add(Me.DIMsk5)
        Me.panel1.Controls.Add(Me.DIMsk4)
        Me.panel1.Controls.Add(Me.DIMsk3)
        Me.panel1.Controls.Add(Me.DIMsk2)
        Me.panel1.Controls.Add(Me.DIMsk1)
        Me.panel1.Controls.Add(Me.DIMsk0)
        Me.panel1.Location = New System.Drawing.Point(438, 210)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(403, 146)
        Me.panel1.TabIndex = 273
        '
        'label22
        '
        Me.label22.AutoSize = True
        Me.label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label22.Location = New System.Drawing.Point(239, 19)
        Me.label22.Name = "label22"
        Me.label22.Size = New System.Drawing.Size(82, 16)
        Me.label22.TabIndex = 107
        Me.label22.Text = "COS Count"
        '
        'lbCOSLatchCount
        '
        Me.lbCOSLatchCount.AutoSize = True
        Me.lbCOSLatchCount.BackColor = System.Drawing.SystemColors.Control
        Me.lbCOSLatchCount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbCOSLatchCount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbCOSLatchCount.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCOSLatchCount.Location = New System.Drawing.Point(241, 36)
        Me.lbCOSLatchCount.Name = "lbCOSLatchCount"
        Me.lbCOSLatchCount.Size = New System.Drawing.Size(19, 18)
        Me.lbCOSLatchCount.TabIndex = 105
        Me.lbCOSLatchCount.Text = "0"
        '
        'btnCheckCOS
        '
        Me.btnCheckCOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCheckCOS.Location = New System.Drawing.Point(242, 96)
        Me.btnCheckCOS.Name = "btnCheckCOS"
        Me.btnCheckCOS.Size = New System.Drawing.Size(149, 31)
        Me.btnCheckCOS.TabIndex = 104
        Me.btnCheckCOS.Text = "Check COS w/ Timer"
        Me.btnCheckCOS.UseVisualStyleBackColor = True
        '
        'label16
        '
        Me.label16.AutoSize = True
        Me.label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label16.Location = New System.Drawing.Point(10, 80)
        Me.label16.Name = "label16"
        Me.label16.Size = New System.Drawing.Size(76, 16)
        Me.label16.TabIndex = 103
        Me.label16.Text = "COS Data"
        '
        'COSLatchData7
        '
        Me.COSLatchData7.AutoSize = True
        Me.COSLatchData7.Location = New System.Drawing.Point(15, 98)
        Me.COSLatchData7.Name = "COSLatchData7"
        Me.COSLatchData7.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchData7.TabIndex = 102
        Me.COSLatchData7.UseVisualStyleBackColor = True
        '
        'COSLatchData6
        '
        Me.COSLatchData6.AutoSize = True
        Me.COSLatchData6.Location = New System.Drawing.Point(41, 98)
        Me.COSLatchData6.Name = "COSLatchData6"
        Me.COSLatchData6.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchData6.TabIndex = 101
        Me.COSLatchData6.UseVisualStyleBackColor = True
        '
        'COSLatchData5
        '
        Me.COSLatchData5.AutoSize = True
        Me.COSLatchData5.Location = New System.Drawing.Point(67, 98)
        Me.COSLatchData5.Name = "COSLatchData5"
        Me.COSLatchData5.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchData5.TabIndex = 100
        Me.COSLatchData5.UseVisualStyleBackColor = True
        '
        'COSLatchData4
        '
        Me.COSLatchData4.AutoSize = True
        Me.COSLatchData4.Location = New System.Drawing.Point(93, 98)
        Me.COSLatchData4.Name = "COSLatchData4"
        Me.COSLatchData4.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchData4.TabIndex = 99
        Me.COSLatchData4.UseVisualStyleBackColor = True
        '
        'COSLatchData3
        '
        Me.COSLatchData3.AutoSize = True
        Me.COSLatchData3.Location = New System.Drawing.Point(119, 98)
        Me.COSLatchData3.Name = "COSLatchData3"
        Me.COSLatchData3.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchData3.TabIndex = 98
        Me.COSLatchData3.UseVisualStyleBackColor = True
        '
        'COSLatchData2
        '
        Me.COSLatchData2.AutoSize = True
        Me.COSLatchData2.Location = New System.Drawing.Point(145, 98)
        Me.COSLatchData2.Name = "COSLatchData2"
        Me.COSLatchData2.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchData2.TabIndex = 97
        Me.COSLatchData2.UseVisualStyleBackColor = True
        '
        'COSLatchData1
        '
        Me.COSLatchData1.AutoSize = True
        Me.COSLatchData1.Location = New System.Drawing.Point(171, 98)
        Me.COSLatchData1.Name = "COSLatchData1"
        Me.COSLatchData1.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchData1.TabIndex = 96
        Me.COSLatchData1.UseVisualStyleBackColor = True
        '
        'COSLatchData0
        '
        Me.COSLatchData0.AutoSize = True
        Me.COSLatchData0.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COSLatchData0.Location = New System.Drawing.Point(197, 97)
        Me.COSLatchData0.Name = "COSLatchData0"
        Me.COSLatchData0.Size = New System.Drawing.Size(38, 16)
        Me.COSLatchData0.TabIndex = 95
        Me.COSLatchData0.Text = "d0"
        Me.COSLatchData0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.COSLatchData0.UseVisualStyleBackColor = True
        '
        'label15
        '
        Me.label15.AutoSize = True
        Me.label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label15.Location = New System.Drawing.Point(10, 21)
        Me.label15.Name = "label15"
        Me.label15.Size = New System.Drawing.Size(92, 16)
        Me.label15.TabIndex = 94
        Me.label15.Text = "COS Enable"
        '
        'DIMsk7
        '
        Me.DIMsk7.AutoSize = True
        Me.DIMsk7.Location = New System.Drawing.Point(15, 39)
        Me.DIMsk7.Name = "DIMsk7"
        Me.DIMsk7.Size = New System.Drawing.Size(15, 14)
        Me.DIMsk7.TabIndex = 93
        Me.DIMsk7.UseVisualStyleBackColor = True
        '
        'DIMsk6
        '
        Me.DIMsk6.AutoSize = True
        Me.DIMsk6.Location = New System.Drawing.Point(41, 39)
        Me.DIMsk6.Name = "DIMsk6"
        Me.DIMsk6.Size = New System.Drawing.Size(15, 14)
        Me.DIMsk6.TabIndex = 92
        Me.DIMsk6.UseVisualStyleBackColor = True
        '
        'DIMsk5
        '
        Me.DIMsk5.AutoSize = True
        Me.DIMsk5.Location = New System.Drawing.Point(67, 39)
        Me.DIMsk5.Name = "DIMsk5"
        Me.DIMsk5.Size = New System.Drawing.Size(15, 14)
        Me.DIMsk5.TabIndex = 91
        Me.DIMsk5.UseVisualStyleBackColor = True
        '
        'DIMsk4
        '
        Me.DIMsk4.AutoSize = True
        Me.DIMsk4.Location = New System.Drawing.Point(93, 39)
        Me.DIMsk4.Name = "DIMsk4"
        Me.DIMsk4.Size = New System.Drawing.Size(15, 14)
        Me.DIMsk4.TabIndex = 90
        Me.DIMsk4.UseVisualStyleBackColor = True
        '
        'DIMsk3
        '
        Me.DIMsk3.AutoSize = True
        Me.DIMsk3.Location = New System.Drawing.Point(119, 39)
        Me.DIMsk3.Name = "DIMsk3"
        Me.DIMsk3.Size = New System.Drawing.Size(15, 14)
        Me.DIMsk3.TabIndex = 89
        Me.DIMsk3.UseVisualStyleBackColor = True
        '
        'DIMsk2
        '
        Me.DIMsk2.AutoSize = True
        Me.DIMsk2.Location = New System.Drawing.Point(145, 39)
        Me.DIMsk2.Name = "DIMsk2"
        Me.DIMsk2.Size = New System.Drawing.Size(15, 14)
        Me.DIMsk2.TabIndex = 88
        Me.DIMsk2.UseVisualStyleBackColor = True
        '
        'DIMsk1
        '
        Me.DIMsk1.AutoSize = True
        Me.DIMsk1.Location = New System.Drawing.Point(171, 39)
        Me.DIMsk1.Name = "DIMsk1"
        Me.DIMsk1.Size = New System.Drawing.Size(15, 14)
        Me.DIMsk1.TabIndex = 87
        Me.DIMsk1.UseVisualStyleBackColor = True
        '
        'DIMsk0
        '
        Me.DIMsk0.AutoSize = True
        Me.DIMsk0.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DIMsk0.Location = New System.Drawing.Point(197, 38)
        Me.DIMsk0.Name = "DIMsk0"
        Me.DIMsk0.Size = New System.Drawing.Size(38, 16)
        Me.DIMsk0.TabIndex = 86
        Me.DIMsk0.Text = "d0"
        Me.DIMsk0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DIMsk0.UseVisualStyleBackColor = True
        '
        'Ctr0Pol
        '
        Me.Ctr0Pol.AutoSize = True
        Me.Ctr0Pol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctr0Pol.Location = New System.Drawing.Point(9, 78)
        Me.Ctr0Pol.Name = "Ctr0Pol"
        Me.Ctr0Pol.Size = New System.Drawing.Size(112, 19)
        Me.Ctr0Pol.TabIndex = 4
        Me.Ctr0Pol.Text = "Counter Polarity"
        Me.Ctr0Pol.UseVisualStyleBackColor = True
        '
        'btnDISetFilterEn
        '
        Me.btnDISetFilterEn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDISetFilterEn.Location = New System.Drawing.Point(667, 75)
        Me.btnDISetFilterEn.Name = "btnDISetFilterEn"
        Me.btnDISetFilterEn.Size = New System.Drawing.Size(80, 23)
        Me.btnDISetFilterEn.TabIndex = 272
        Me.btnDISetFilterEn.Text = "Set"
        Me.btnDISetFilterEn.UseVisualStyleBackColor = True
        '
        'Ctr1Pol
        '
        Me.Ctr1Pol.AutoSize = True
        Me.Ctr1Pol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctr1Pol.Location = New System.Drawing.Point(9, 78)
        Me.Ctr1Pol.Name = "Ctr1Pol"
        Me.Ctr1Pol.Size = New System.Drawing.Size(112, 19)
        Me.Ctr1Pol.TabIndex = 106
        Me.Ctr1Pol.Text = "Counter Polarity"
        Me.Ctr1Pol.UseVisualStyleBackColor = True
        '
        'label14
        '
        Me.label14.AutoSize = True
        Me.label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label14.Location = New System.Drawing.Point(435, 62)
        Me.label14.Name = "label14"
        Me.label14.Size = New System.Drawing.Size(115, 16)
        Me.label14.TabIndex = 271
        Me.label14.Text = "DI Filter Enable"
        '
        'DIFtrEn7
        '
        Me.DIFtrEn7.AutoSize = True
        Me.DIFtrEn7.Location = New System.Drawing.Point(440, 80)
        Me.DIFtrEn7.Name = "DIFtrEn7"
        Me.DIFtrEn7.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEn7.TabIndex = 270
        Me.DIFtrEn7.UseVisualStyleBackColor = True
        '
        'DIFtrEn6
        '
        Me.DIFtrEn6.AutoSize = True
        Me.DIFtrEn6.Location = New System.Drawing.Point(466, 80)
        Me.DIFtrEn6.Name = "DIFtrEn6"
        Me.DIFtrEn6.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEn6.TabIndex = 269
        Me.DIFtrEn6.UseVisualStyleBackColor = True
        '
        'DIFtrEn5
        '
        Me.DIFtrEn5.AutoSize = True
        Me.DIFtrEn5.Location = New System.Drawing.Point(492, 80)
        Me.DIFtrEn5.Name = "DIFtrEn5"
        Me.DIFtrEn5.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEn5.TabIndex = 268
        Me.DIFtrEn5.UseVisualStyleBackColor = True
        '
        'label12
        '
        Me.label12.AutoSize = True
        Me.label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label12.Location = New System.Drawing.Point(655, 117)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(196, 15)
        Me.label12.TabIndex = 262
        Me.label12.Text = "Digital Filter Minimum Pulse Width"
        '
        'label13
        '
        Me.label13.AutoSize = True
        Me.label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label13.Location = New System.Drawing.Point(789, 138)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(65, 15)
        Me.label13.TabIndex = 259
        Me.label13.Text = "1/(48MHz)"
        '
        'Ctr0RstFC
        '
        Me.Ctr0RstFC.AutoSize = True
        Me.Ctr0RstFC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctr0RstFC.Location = New System.Drawing.Point(9, 59)
        Me.Ctr0RstFC.Name = "Ctr0RstFC"
        Me.Ctr0RstFC.Size = New System.Drawing.Size(164, 19)
        Me.Ctr0RstFC.TabIndex = 2
        Me.Ctr0RstFC.Text = "Reset Frequency Counter"
        Me.Ctr0RstFC.UseVisualStyleBackColor = True
        '
        'btnDIMinPW
        '
        Me.btnDIMinPW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDIMinPW.Location = New System.Drawing.Point(773, 162)
        Me.btnDIMinPW.Name = "btnDIMinPW"
        Me.btnDIMinPW.Size = New System.Drawing.Size(49, 23)
        Me.btnDIMinPW.TabIndex = 261
        Me.btnDIMinPW.Text = "Set"
        Me.btnDIMinPW.UseVisualStyleBackColor = True
        '
        'tbDIMinPW
        '
        Me.tbDIMinPW.Location = New System.Drawing.Point(660, 135)
        Me.tbDIMinPW.Name = "tbDIMinPW"
        Me.tbDIMinPW.Size = New System.Drawing.Size(123, 20)
        Me.tbDIMinPW.TabIndex = 260
        Me.tbDIMinPW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnDIReadLine
        '
        Me.btnDIReadLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDIReadLine.Location = New System.Drawing.Point(754, 21)
        Me.btnDIReadLine.Name = "btnDIReadLine"
        Me.btnDIReadLine.Size = New System.Drawing.Size(80, 23)
        Me.btnDIReadLine.TabIndex = 258
        Me.btnDIReadLine.Text = "Read Line"
        Me.btnDIReadLine.UseVisualStyleBackColor = True
        '
        'label11
        '
        Me.label11.AutoSize = True
        Me.label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label11.Location = New System.Drawing.Point(436, 8)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(23, 16)
        Me.label11.TabIndex = 256
        Me.label11.Text = "DI"
        '
        'DIFtrEn4
        '
        Me.DIFtrEn4.AutoSize = True
        Me.DIFtrEn4.Location = New System.Drawing.Point(518, 80)
        Me.DIFtrEn4.Name = "DIFtrEn4"
        Me.DIFtrEn4.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEn4.TabIndex = 267
        Me.DIFtrEn4.UseVisualStyleBackColor = True
        '
        'DIFtrEn3
        '
        Me.DIFtrEn3.AutoSize = True
        Me.DIFtrEn3.Location = New System.Drawing.Point(544, 80)
        Me.DIFtrEn3.Name = "DIFtrEn3"
        Me.DIFtrEn3.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEn3.TabIndex = 266
        Me.DIFtrEn3.UseVisualStyleBackColor = True
        '
        'DIFtrEn2
        '
        Me.DIFtrEn2.AutoSize = True
        Me.DIFtrEn2.Location = New System.Drawing.Point(570, 80)
        Me.DIFtrEn2.Name = "DIFtrEn2"
        Me.DIFtrEn2.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEn2.TabIndex = 265
        Me.DIFtrEn2.UseVisualStyleBackColor = True
        '
        'DIFtrEn1
        '
        Me.DIFtrEn1.AutoSize = True
        Me.DIFtrEn1.Location = New System.Drawing.Point(596, 80)
        Me.DIFtrEn1.Name = "DIFtrEn1"
        Me.DIFtrEn1.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEn1.TabIndex = 264
        Me.DIFtrEn1.UseVisualStyleBackColor = True
        '
        'DIFtrEn0
        '
        Me.DIFtrEn0.AutoSize = True
        Me.DIFtrEn0.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DIFtrEn0.Location = New System.Drawing.Point(622, 79)
        Me.DIFtrEn0.Name = "DIFtrEn0"
        Me.DIFtrEn0.Size = New System.Drawing.Size(38, 16)
        Me.DIFtrEn0.TabIndex = 263
        Me.DIFtrEn0.Text = "d0"
        Me.DIFtrEn0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DIFtrEn0.UseVisualStyleBackColor = True
        '
        'btnDIReadPort
        '
        Me.btnDIReadPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDIReadPort.Location = New System.Drawing.Point(667, 21)
        Me.btnDIReadPort.Name = "btnDIReadPort"
        Me.btnDIReadPort.Size = New System.Drawing.Size(80, 23)
        Me.btnDIReadPort.TabIndex = 0
        Me.btnDIReadPort.Text = "Read Port"
        Me.btnDIReadPort.UseVisualStyleBackColor = True
        '
        'DI7
        '
        Me.DI7.AutoSize = True
        Me.DI7.Location = New System.Drawing.Point(441, 26)
        Me.DI7.Name = "DI7"
        Me.DI7.Size = New System.Drawing.Size(15, 14)
        Me.DI7.TabIndex = 255
        Me.DI7.UseVisualStyleBackColor = True
        '
        'DI6
        '
        Me.DI6.AutoSize = True
        Me.DI6.Location = New System.Drawing.Point(467, 26)
        Me.DI6.Name = "DI6"
        Me.DI6.Size = New System.Drawing.Size(15, 14)
        Me.DI6.TabIndex = 254
        Me.DI6.UseVisualStyleBackColor = True
        '
        'DI5
        '
        Me.DI5.AutoSize = True
        Me.DI5.Location = New System.Drawing.Point(493, 26)
        Me.DI5.Name = "DI5"
        Me.DI5.Size = New System.Drawing.Size(15, 14)
        Me.DI5.TabIndex = 253
        Me.DI5.UseVisualStyleBackColor = True
        '
        'DI4
        '
        Me.DI4.AutoSize = True
        Me.DI4.Location = New System.Drawing.Point(519, 26)
        Me.DI4.Name = "DI4"
        Me.DI4.Size = New System.Drawing.Size(15, 14)
        Me.DI4.TabIndex = 252
        Me.DI4.UseVisualStyleBackColor = True
        '
        'DI2
        '
        Me.DI2.AutoSize = True
        Me.DI2.Location = New System.Drawing.Point(571, 26)
        Me.DI2.Name = "DI2"
        Me.DI2.Size = New System.Drawing.Size(15, 14)
        Me.DI2.TabIndex = 250
        Me.DI2.UseVisualStyleBackColor = True
        '
        'Ctr0RstREC
        '
        Me.Ctr0RstREC.AutoSize = True
        Me.Ctr0RstREC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctr0RstREC.Location = New System.Drawing.Point(9, 39)
        Me.Ctr0RstREC.Name = "Ctr0RstREC"
        Me.Ctr0RstREC.Size = New System.Drawing.Size(174, 19)
        Me.Ctr0RstREC.TabIndex = 1
        Me.Ctr0RstREC.Text = "Reset Rising Edge Counter"
        Me.Ctr0RstREC.UseVisualStyleBackColor = True
        '
        'DI3
        '
        Me.DI3.AutoSize = True
        Me.DI3.Location = New System.Drawing.Point(545, 26)
        Me.DI3.Name = "DI3"
        Me.DI3.Size = New System.Drawing.Size(15, 14)
        Me.DI3.TabIndex = 251
        Me.DI3.UseVisualStyleBackColor = True
        '
        'DI1
        '
        Me.DI1.AutoSize = True
        Me.DI1.Location = New System.Drawing.Point(597, 26)
        Me.DI1.Name = "DI1"
        Me.DI1.Size = New System.Drawing.Size(15, 14)
        Me.DI1.TabIndex = 249
        Me.DI1.UseVisualStyleBackColor = True
        '
        'DI0
        '
        Me.DI0.AutoSize = True
        Me.DI0.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DI0.Location = New System.Drawing.Point(623, 25)
        Me.DI0.Name = "DI0"
        Me.DI0.Size = New System.Drawing.Size(38, 16)
        Me.DI0.TabIndex = 248
        Me.DI0.Text = "d0"
        Me.DI0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DI0.UseVisualStyleBackColor = True
        '
        'btnDOGetInitPtn
        '
        Me.btnDOGetInitPtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDOGetInitPtn.Location = New System.Drawing.Point(244, 166)
        Me.btnDOGetInitPtn.Name = "btnDOGetInitPtn"
        Me.btnDOGetInitPtn.Size = New System.Drawing.Size(80, 23)
        Me.btnDOGetInitPtn.TabIndex = 247
        Me.btnDOGetInitPtn.Text = "Get"
        Me.btnDOGetInitPtn.UseVisualStyleBackColor = True
        '
        'btnDOSetInitPtn
        '
        Me.btnDOSetInitPtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDOSetInitPtn.Location = New System.Drawing.Point(244, 118)
        Me.btnDOSetInitPtn.Name = "btnDOSetInitPtn"
        Me.btnDOSetInitPtn.Size = New System.Drawing.Size(80, 23)
        Me.btnDOSetInitPtn.TabIndex = 246
        Me.btnDOSetInitPtn.Text = "Set"
        Me.btnDOSetInitPtn.UseVisualStyleBackColor = True
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label9.Location = New System.Drawing.Point(12, 153)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(137, 16)
        Me.label9.TabIndex = 245
        Me.label9.Text = "Relay Initial Status"
        '
        'DOGetInitPtn7
        '
        Me.DOGetInitPtn7.AutoSize = True
        Me.DOGetInitPtn7.Location = New System.Drawing.Point(17, 171)
        Me.DOGetInitPtn7.Name = "DOGetInitPtn7"
        Me.DOGetInitPtn7.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtn7.TabIndex = 244
        Me.DOGetInitPtn7.UseVisualStyleBackColor = True
        '
        'DOGetInitPtn6
        '
        Me.DOGetInitPtn6.AutoSize = True
        Me.DOGetInitPtn6.Location = New System.Drawing.Point(43, 171)
        Me.DOGetInitPtn6.Name = "DOGetInitPtn6"
        Me.DOGetInitPtn6.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtn6.TabIndex = 243
        Me.DOGetInitPtn6.UseVisualStyleBackColor = True
        '
        'DOGetInitPtn5
        '
        Me.DOGetInitPtn5.AutoSize = True
        Me.DOGetInitPtn5.Location = New System.Drawing.Point(69, 171)
        Me.DOGetInitPtn5.Name = "DOGetInitPtn5"
        Me.DOGetInitPtn5.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtn5.TabIndex = 242
        Me.DOGetInitPtn5.UseVisualStyleBackColor = True
        '
        'DOGetInitPtn4
        '
        Me.DOGetInitPtn4.AutoSize = True
        Me.DOGetInitPtn4.Location = New System.Drawing.Point(95, 171)
        Me.DOGetInitPtn4.Name = "DOGetInitPtn4"
        Me.DOGetInitPtn4.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtn4.TabIndex = 241
        Me.DOGetInitPtn4.UseVisualStyleBackColor = True
        '
        'DOGetInitPtn3
        '
        Me.DOGetInitPtn3.AutoSize = True
        Me.DOGetInitPtn3.Location = New System.Drawing.Point(121, 171)
        Me.DOGetInitPtn3.Name = "DOGetInitPtn3"
        Me.DOGetInitPtn3.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtn3.TabIndex = 240
        Me.DOGetInitPtn3.UseVisualStyleBackColor = True
        '
        'DOGetInitPtn2
        '
        Me.DOGetInitPtn2.AutoSize = True
        Me.DOGetInitPtn2.Location = New System.Drawing.Point(147, 171)
        Me.DOGetInitPtn2.Name = "DOGetInitPtn2"
        Me.DOGetInitPtn2.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtn2.TabIndex = 239
        Me.DOGetInitPtn2.UseVisualStyleBackColor = True
        '
        'DOGetInitPtn1
        '
        Me.DOGetInitPtn1.AutoSize = True
        Me.DOGetInitPtn1.Location = New System.Drawing.Point(173, 171)
        Me.DOGetInitPtn1.Name = "DOGetInitPtn1"
        Me.DOGetInitPtn1.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtn1.TabIndex = 238
        Me.DOGetInitPtn1.UseVisualStyleBackColor = True
        '
        'DOGetInitPtn0
        '
        Me.DOGetInitPtn0.AutoSize = True
        Me.DOGetInitPtn0.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DOGetInitPtn0.Location = New System.Drawing.Point(199, 170)
        Me.DOGetInitPtn0.Name = "DOGetInitPtn0"
        Me.DOGetInitPtn0.Size = New System.Drawing.Size(38, 16)
        Me.DOGetInitPtn0.TabIndex = 237
        Me.DOGetInitPtn0.Text = "d0"
        Me.DOGetInitPtn0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DOGetInitPtn0.UseVisualStyleBackColor = True
        '
        'label17
        '
        Me.label17.AutoSize = True
        Me.label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label17.Location = New System.Drawing.Point(128, 30)
        Me.label17.Name = "label17"
        Me.label17.Size = New System.Drawing.Size(39, 15)
        Me.label17.TabIndex = 31
        Me.label17.Text = "0<->1"
        '
        'DOSetInitPtn7
        '
        Me.DOSetInitPtn7.AutoSize = True
        Me.DOSetInitPtn7.Location = New System.Drawing.Point(17, 123)
        Me.DOSetInitPtn7.Name = "DOSetInitPtn7"
        Me.DOSetInitPtn7.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtn7.TabIndex = 235
        Me.DOSetInitPtn7.UseVisualStyleBackColor = True
        '
        'Ctr1EnFilter
        '
        Me.Ctr1EnFilter.AutoSize = True
        Me.Ctr1EnFilter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctr1EnFilter.Location = New System.Drawing.Point(9, 19)
        Me.Ctr1EnFilter.Name = "Ctr1EnFilter"
        Me.Ctr1EnFilter.Size = New System.Drawing.Size(95, 19)
        Me.Ctr1EnFilter.TabIndex = 0
        Me.Ctr1EnFilter.Text = "Filter Enable"
        Me.Ctr1EnFilter.UseVisualStyleBackColor = True
        '
        'label10
        '
        Me.label10.AutoSize = True
        Me.label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label10.Location = New System.Drawing.Point(12, 105)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(137, 16)
        Me.label10.TabIndex = 236
        Me.label10.Text = "Relay Initial Status"
        '
        'DOSetInitPtn6
        '
        Me.DOSetInitPtn6.AutoSize = True
        Me.DOSetInitPtn6.Location = New System.Drawing.Point(43, 123)
        Me.DOSetInitPtn6.Name = "DOSetInitPtn6"
        Me.DOSetInitPtn6.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtn6.TabIndex = 234
        Me.DOSetInitPtn6.UseVisualStyleBackColor = True
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(128, 64)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(22, 15)
        Me.label4.TabIndex = 30
        Me.label4.Text = "Hz"
        '
        'tbRisnum1
        '
        Me.tbRisnum1.Location = New System.Drawing.Point(23, 27)
        Me.tbRisnum1.Name = "tbRisnum1"
        Me.tbRisnum1.Size = New System.Drawing.Size(100, 21)
        Me.tbRisnum1.TabIndex = 27
        Me.tbRisnum1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'label18
        '
        Me.label18.AutoSize = True
        Me.label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label18.Location = New System.Drawing.Point(128, 30)
        Me.label18.Name = "label18"
        Me.label18.Size = New System.Drawing.Size(39, 15)
        Me.label18.TabIndex = 32
        Me.label18.Text = "0<->1"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(128, 64)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(22, 15)
        Me.label3.TabIndex = 29
        Me.label3.Text = "Hz"
        '
        'tbFreq1
        '
        Me.tbFreq1.Location = New System.Drawing.Point(23, 61)
        Me.tbFreq1.Name = "tbFreq1"
        Me.tbFreq1.Size = New System.Drawing.Size(100, 21)
        Me.tbFreq1.TabIndex = 27
        Me.tbFreq1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbRisnum0
        '
        Me.tbRisnum0.Location = New System.Drawing.Point(23, 27)
        Me.tbRisnum0.Name = "tbRisnum0"
        Me.tbRisnum0.Size = New System.Drawing.Size(100, 21)
        Me.tbRisnum0.TabIndex = 26
        Me.tbRisnum0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Ctr0EnFilter
        '
        Me.Ctr0EnFilter.AutoSize = True
        Me.Ctr0EnFilter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctr0EnFilter.Location = New System.Drawing.Point(9, 19)
        Me.Ctr0EnFilter.Name = "Ctr0EnFilter"
        Me.Ctr0EnFilter.Size = New System.Drawing.Size(95, 19)
        Me.Ctr0EnFilter.TabIndex = 0
        Me.Ctr0EnFilter.Text = "Filter Enable"
        Me.Ctr0EnFilter.UseVisualStyleBackColor = True
        '
        'tbFreq0
        '
        Me.tbFreq0.Location = New System.Drawing.Point(23, 61)
        Me.tbFreq0.Name = "tbFreq0"
        Me.tbFreq0.Size = New System.Drawing.Size(100, 21)
        Me.tbFreq0.TabIndex = 26
        Me.tbFreq0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DOSetInitPtn5
        '
        Me.DOSetInitPtn5.AutoSize = True
        Me.DOSetInitPtn5.Location = New System.Drawing.Point(69, 123)
        Me.DOSetInitPtn5.Name = "DOSetInitPtn5"
        Me.DOSetInitPtn5.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtn5.TabIndex = 233
        Me.DOSetInitPtn5.UseVisualStyleBackColor = True
        '
        'DOSetInitPtn4
        '
        Me.DOSetInitPtn4.AutoSize = True
        Me.DOSetInitPtn4.Location = New System.Drawing.Point(95, 123)
        Me.DOSetInitPtn4.Name = "DOSetInitPtn4"
        Me.DOSetInitPtn4.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtn4.TabIndex = 232
        Me.DOSetInitPtn4.UseVisualStyleBackColor = True
        '
        'DOSetInitPtn3
        '
        Me.DOSetInitPtn3.AutoSize = True
        Me.DOSetInitPtn3.Location = New System.Drawing.Point(121, 123)
        Me.DOSetInitPtn3.Name = "DOSetInitPtn3"
        Me.DOSetInitPtn3.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtn3.TabIndex = 231
        Me.DOSetInitPtn3.UseVisualStyleBackColor = True
        '
        'DOSetInitPtn2
        '
        Me.DOSetInitPtn2.AutoSize = True
        Me.DOSetInitPtn2.Location = New System.Drawing.Point(147, 123)
        Me.DOSetInitPtn2.Name = "DOSetInitPtn2"
        Me.DOSetInitPtn2.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtn2.TabIndex = 230
        Me.DOSetInitPtn2.UseVisualStyleBackColor = True
        '
        'DOSetInitPtn1
        '
        Me.DOSetInitPtn1.AutoSize = True
        Me.DOSetInitPtn1.Location = New System.Drawing.Point(173, 123)
        Me.DOSetInitPtn1.Name = "DOSetInitPtn1"
        Me.DOSetInitPtn1.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtn1.TabIndex = 229
        Me.DOSetInitPtn1.UseVisualStyleBackColor = True
        '
        'DOSetInitPtn0
        '
        Me.DOSetInitPtn0.AutoSize = True
        Me.DOSetInitPtn0.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DOSetInitPtn0.Location = New System.Drawing.Point(199, 122)
        Me.DOSetInitPtn0.Name = "DOSetInitPtn0"
        Me.DOSetInitPtn0.Size = New System.Drawing.Size(38, 16)
        Me.DOSetInitPtn0.TabIndex = 228
        Me.DOSetInitPtn0.Text = "d0"
        Me.DOSetInitPtn0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DOSetInitPtn0.UseVisualStyleBackColor = True
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.Location = New System.Drawing.Point(246, 495)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(196, 15)
        Me.label7.TabIndex = 227
        Me.label7.Text = "Digital Filter Minimum Pulse Width"
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label8.Location = New System.Drawing.Point(380, 514)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(65, 15)
        Me.label8.TabIndex = 224
        Me.label8.Text = "1/(48MHz)"
        '
        'btnCtr1MinPW
        '
        Me.btnCtr1MinPW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtr1MinPW.Location = New System.Drawing.Point(361, 537)
        Me.btnCtr1MinPW.Name = "btnCtr1MinPW"
        Me.btnCtr1MinPW.Size = New System.Drawing.Size(49, 23)
        Me.btnCtr1MinPW.TabIndex = 226
        Me.btnCtr1MinPW.Text = "Set"
        Me.btnCtr1MinPW.UseVisualStyleBackColor = True
        '
        'tbCtr1MinPW
        '
        Me.tbCtr1MinPW.Location = New System.Drawing.Point(251, 511)
        Me.tbCtr1MinPW.Name = "tbCtr1MinPW"
        Me.tbCtr1MinPW.Size = New System.Drawing.Size(123, 20)
        Me.tbCtr1MinPW.TabIndex = 225
        Me.tbCtr1MinPW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(37, 495)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(196, 15)
        Me.label6.TabIndex = 223
        Me.label6.Text = "Digital Filter Minimum Pulse Width"
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(171, 514)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(65, 15)
        Me.label5.TabIndex = 218
        Me.label5.Text = "1/(48MHz)"
        '
        'btnCtr0MinPW
        '
        Me.btnCtr0MinPW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtr0MinPW.Location = New System.Drawing.Point(151, 537)
        Me.btnCtr0MinPW.Name = "btnCtr0MinPW"
        Me.btnCtr0MinPW.Size = New System.Drawing.Size(49, 23)
        Me.btnCtr0MinPW.TabIndex = 222
        Me.btnCtr0MinPW.Text = "Set"
        Me.btnCtr0MinPW.UseVisualStyleBackColor = True
        '
        'tbCtr0MinPW
        '
        Me.tbCtr0MinPW.Location = New System.Drawing.Point(42, 511)
        Me.tbCtr0MinPW.Name = "tbCtr0MinPW"
        Me.tbCtr0MinPW.Size = New System.Drawing.Size(123, 20)
        Me.tbCtr0MinPW.TabIndex = 221
        Me.tbCtr0MinPW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'groupBox4
        '
        Me.groupBox4.Controls.Add(Me.label17)
        Me.groupBox4.Controls.Add(Me.label4)
        Me.groupBox4.Controls.Add(Me.tbRisnum1)
        Me.groupBox4.Controls.Add(Me.tbFreq1)
        Me.groupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox4.Location = New System.Drawing.Point(244, 348)
        Me.groupBox4.Name = "groupBox4"
        Me.groupBox4.Size = New System.Drawing.Size(169, 100)
        Me.groupBox4.TabIndex = 220
        Me.groupBox4.TabStop = False
        Me.groupBox4.Text = "Counter 1 Data"
        '
        'btnCtrData1
        '
        Me.btnCtrData1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtrData1.Location = New System.Drawing.Point(361, 454)
        Me.btnCtrData1.Name = "btnCtrData1"
        Me.btnCtrData1.Size = New System.Drawing.Size(49, 23)
        Me.btnCtrData1.TabIndex = 219
        Me.btnCtrData1.Text = "Get"
        Me.btnCtrData1.UseVisualStyleBackColor = True
        '
        'groupBox3
        '
        Me.groupBox3.Controls.Add(Me.label18)
        Me.groupBox3.Controls.Add(Me.label3)
        Me.groupBox3.Controls.Add(Me.tbRisnum0)
        Me.groupBox3.Controls.Add(Me.tbFreq0)
        Me.groupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox3.Location = New System.Drawing.Point(35, 348)
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.Size = New System.Drawing.Size(169, 100)
        Me.groupBox3.TabIndex = 217
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "Counter 0 Data"
        '
        'btnCtrData0
        '
        Me.btnCtrData0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtrData0.Location = New System.Drawing.Point(151, 454)
        Me.btnCtrData0.Name = "btnCtrData0"
        Me.btnCtrData0.Size = New System.Drawing.Size(49, 23)
        Me.btnCtrData0.TabIndex = 216
        Me.btnCtrData0.Text = "Get"
        Me.btnCtrData0.UseVisualStyleBackColor = True
        '
        'btnCtr1
        '
        Me.btnCtr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtr1.Location = New System.Drawing.Point(361, 316)
        Me.btnCtr1.Name = "btnCtr1"
        Me.btnCtr1.Size = New System.Drawing.Size(49, 23)
        Me.btnCtr1.TabIndex = 215
        Me.btnCtr1.Text = "Set"
        Me.btnCtr1.UseVisualStyleBackColor = True
        '
        'btnCtr0
        '
        Me.btnCtr0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtr0.Location = New System.Drawing.Point(151, 316)
        Me.btnCtr0.Name = "btnCtr0"
        Me.btnCtr0.Size = New System.Drawing.Size(49, 23)
        Me.btnCtr0.TabIndex = 214
        Me.btnCtr0.Text = "Set"
        Me.btnCtr0.UseVisualStyleBackColor = True
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.Ctr1Pol)
        Me.groupBox2.Controls.Add(Me.Ctr1RstFC)
        Me.groupBox2.Controls.Add(Me.Ctr1RstREC)
        Me.groupBox2.Controls.Add(Me.Ctr1EnFilter)
        Me.groupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox2.Location = New System.Drawing.Point(225, 210)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(188, 100)
        Me.groupBox2.TabIndex = 213
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Counter 1 Control"
        '
        'Ctr1RstREC
        '
        Me.Ctr1RstREC.AutoSize = True
        Me.Ctr1RstREC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctr1RstREC.Location = New System.Drawing.Point(9, 39)
        Me.Ctr1RstREC.Name = "Ctr1RstREC"
        Me.Ctr1RstREC.Size = New System.Drawing.Size(174, 19)
        Me.Ctr1RstREC.TabIndex = 1
        Me.Ctr1RstREC.Text = "Reset Rising Edge Counter"
        Me.Ctr1RstREC.UseVisualStyleBackColor = True
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.Ctr0Pol)
        Me.groupBox1.Controls.Add(Me.Ctr0RstFC)
        Me.groupBox1.Controls.Add(Me.Ctr0RstREC)
        Me.groupBox1.Controls.Add(Me.Ctr0EnFilter)
        Me.groupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox1.Location = New System.Drawing.Point(17, 210)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(187, 100)
        Me.groupBox1.TabIndex = 212
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Counter 0 Control"
        '
        'btnDOReadLine
        '
        Me.btnDOReadLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDOReadLine.Location = New System.Drawing.Point(330, 70)
        Me.btnDOReadLine.Name = "btnDOReadLine"
        Me.btnDOReadLine.Size = New System.Drawing.Size(80, 23)
        Me.btnDOReadLine.TabIndex = 211
        Me.btnDOReadLine.Text = "Read Line"
        Me.btnDOReadLine.UseVisualStyleBackColor = True
        '
        'btnDOReadPort
        '
        Me.btnDOReadPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDOReadPort.Location = New System.Drawing.Point(244, 70)
        Me.btnDOReadPort.Name = "btnDOReadPort"
        Me.btnDOReadPort.Size = New System.Drawing.Size(80, 23)
        Me.btnDOReadPort.TabIndex = 210
        Me.btnDOReadPort.Text = "Read Port"
        Me.btnDOReadPort.UseVisualStyleBackColor = True
        '
        'btnDOWriteLine
        '
        Me.btnDOWriteLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDOWriteLine.Location = New System.Drawing.Point(330, 22)
        Me.btnDOWriteLine.Name = "btnDOWriteLine"
        Me.btnDOWriteLine.Size = New System.Drawing.Size(80, 23)
        Me.btnDOWriteLine.TabIndex = 209
        Me.btnDOWriteLine.Text = "Write Line"
        Me.btnDOWriteLine.UseVisualStyleBackColor = True
        '
        'btnDOWritePort
        '
        Me.btnDOWritePort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDOWritePort.Location = New System.Drawing.Point(244, 22)
        Me.btnDOWritePort.Name = "btnDOWritePort"
        Me.btnDOWritePort.Size = New System.Drawing.Size(80, 23)
        Me.btnDOWritePort.TabIndex = 208
        Me.btnDOWritePort.Text = "Write Port"
        Me.btnDOWritePort.UseVisualStyleBackColor = True
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(12, 57)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(96, 16)
        Me.label2.TabIndex = 207
        Me.label2.Text = "Relay Status"
        '
        'RelayStatus7
        '
        Me.RelayStatus7.AutoSize = True
        Me.RelayStatus7.Location = New System.Drawing.Point(17, 75)
        Me.RelayStatus7.Name = "RelayStatus7"
        Me.RelayStatus7.Size = New System.Drawing.Size(15, 14)
        Me.RelayStatus7.TabIndex = 206
        Me.RelayStatus7.UseVisualStyleBackColor = True
        '
        'RelayStatus6
        '
        Me.RelayStatus6.AutoSize = True
        Me.RelayStatus6.Location = New System.Drawing.Point(43, 75)
        Me.RelayStatus6.Name = "RelayStatus6"
        Me.RelayStatus6.Size = New System.Drawing.Size(15, 14)
        Me.RelayStatus6.TabIndex = 205
        Me.RelayStatus6.UseVisualStyleBackColor = True
        '
        'RelayStatus5
        '
        Me.RelayStatus5.AutoSize = True
        Me.RelayStatus5.Location = New System.Drawing.Point(69, 75)
        Me.RelayStatus5.Name = "RelayStatus5"
        Me.RelayStatus5.Size = New System.Drawing.Size(15, 14)
        Me.RelayStatus5.TabIndex = 204
        Me.RelayStatus5.UseVisualStyleBackColor = True
        '
        'RelayStatus4
        '
        Me.RelayStatus4.AutoSize = True
        Me.RelayStatus4.Location = New System.Drawing.Point(95, 75)
        Me.RelayStatus4.Name = "RelayStatus4"
        Me.RelayStatus4.Size = New System.Drawing.Size(15, 14)
        Me.RelayStatus4.TabIndex = 203
        Me.RelayStatus4.UseVisualStyleBackColor = True
        '
        'RelayStatus3
        '
        Me.RelayStatus3.AutoSize = True
        Me.RelayStatus3.Location = New System.Drawing.Point(121, 75)
        Me.RelayStatus3.Name = "RelayStatus3"
        Me.RelayStatus3.Size = New System.Drawing.Size(15, 14)
        Me.RelayStatus3.TabIndex = 202
        Me.RelayStatus3.UseVisualStyleBackColor = True
        '
        'RelayStatus2
        '
        Me.RelayStatus2.AutoSize = True
        Me.RelayStatus2.Location = New System.Drawing.Point(147, 75)
        Me.RelayStatus2.Name = "RelayStatus2"
        Me.RelayStatus2.Size = New System.Drawing.Size(15, 14)
        Me.RelayStatus2.TabIndex = 201
        Me.RelayStatus2.UseVisualStyleBackColor = True
        '
        'RelayStatus1
        '
        Me.RelayStatus1.AutoSize = True
        Me.RelayStatus1.Location = New System.Drawing.Point(173, 75)
        Me.RelayStatus1.Name = "RelayStatus1"
        Me.RelayStatus1.Size = New System.Drawing.Size(15, 14)
        Me.RelayStatus1.TabIndex = 200
        Me.RelayStatus1.UseVisualStyleBackColor = True
        '
        'RelayStatus0
        '
        Me.RelayStatus0.AutoSize = True
        Me.RelayStatus0.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RelayStatus0.Location = New System.Drawing.Point(199, 74)
        Me.RelayStatus0.Name = "RelayStatus0"
        Me.RelayStatus0.Size = New System.Drawing.Size(38, 16)
        Me.RelayStatus0.TabIndex = 199
        Me.RelayStatus0.Text = "d0"
        Me.RelayStatus0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RelayStatus0.UseVisualStyleBackColor = True
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(12, 9)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(102, 16)
        Me.label1.TabIndex = 198
        Me.label1.Text = "Relay Control"
        '
        'RelayControl7
        '
        Me.RelayControl7.AutoSize = True
        Me.RelayControl7.Location = New System.Drawing.Point(17, 27)
        Me.RelayControl7.Name = "RelayControl7"
        Me.RelayControl7.Size = New System.Drawing.Size(15, 14)
        Me.RelayControl7.TabIndex = 197
        Me.RelayControl7.UseVisualStyleBackColor = True
        '
        'RelayControl6
        '
        Me.RelayControl6.AutoSize = True
        Me.RelayControl6.Location = New System.Drawing.Point(43, 27)
        Me.RelayControl6.Name = "RelayControl6"
        Me.RelayControl6.Size = New System.Drawing.Size(15, 14)
        Me.RelayControl6.TabIndex = 196
        Me.RelayControl6.UseVisualStyleBackColor = True
        '
        'RelayControl5
        '
        Me.RelayControl5.AutoSize = True
        Me.RelayControl5.Location = New System.Drawing.Point(69, 27)
        Me.RelayControl5.Name = "RelayControl5"
        Me.RelayControl5.Size = New System.Drawing.Size(15, 14)
        Me.RelayControl5.TabIndex = 195
        Me.RelayControl5.UseVisualStyleBackColor = True
        '
        'RelayControl4
        '
        Me.RelayControl4.AutoSize = True
        Me.RelayControl4.Location = New System.Drawing.Point(95, 27)
        Me.RelayControl4.Name = "RelayControl4"
        Me.RelayControl4.Size = New System.Drawing.Size(15, 14)
        Me.RelayControl4.TabIndex = 194
        Me.RelayControl4.UseVisualStyleBackColor = True
        '
        'RelayControl2
        '
        Me.RelayControl2.AutoSize = True
        Me.RelayControl2.Location = New System.Drawing.Point(147, 27)
        Me.RelayControl2.Name = "RelayControl2"
        Me.RelayControl2.Size = New System.Drawing.Size(15, 14)
        Me.RelayControl2.TabIndex = 192
        Me.RelayControl2.UseVisualStyleBackColor = True
        '
        'RelayControl3
        '
        Me.RelayControl3.AutoSize = True
        Me.RelayControl3.Location = New System.Drawing.Point(121, 27)
        Me.RelayControl3.Name = "RelayControl3"
        Me.RelayControl3.Size = New System.Drawing.Size(15, 14)
        Me.RelayControl3.TabIndex = 193
        Me.RelayControl3.UseVisualStyleBackColor = True
        '
        'RelayControl1
        '
        Me.RelayControl1.AutoSize = True
        Me.RelayControl1.Location = New System.Drawing.Point(173, 27)
        Me.RelayControl1.Name = "RelayControl1"
        Me.RelayControl1.Size = New System.Drawing.Size(15, 14)
        Me.RelayControl1.TabIndex = 191
        Me.RelayControl1.UseVisualStyleBackColor = True
        '
        'RelayControl0
        '
        Me.RelayControl0.AutoSize = True
        Me.RelayControl0.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RelayControl0.Location = New System.Drawing.Point(199, 26)
        Me.RelayControl0.Name = "RelayControl0"
        Me.RelayControl0.Size = New System.Drawing.Size(38, 16)
        Me.RelayControl0.TabIndex = 190
        Me.RelayControl0.Text = "d0"
        Me.RelayControl0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RelayControl0.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(657, 166)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(74, 15)
        Me.Label21.TabIndex = 422
        Me.Label21.Text = "    1 ~ 65535"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(248, 541)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(74, 15)
        Me.Label19.TabIndex = 423
        Me.Label19.Text = "    1 ~ 65535"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(39, 541)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(74, 15)
        Me.Label20.TabIndex = 424
        Me.Label20.Text = "    1 ~ 65535"
        '
        'btnCOSCallback
        '
        Me.btnCOSCallback.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCOSCallback.Location = New System.Drawing.Point(242, 59)
        Me.btnCOSCallback.Name = "btnCOSCallback"
        Me.btnCOSCallback.Size = New System.Drawing.Size(149, 31)
        Me.btnCOSCallback.TabIndex = 174
        Me.btnCOSCallback.Text = "Check COS w/ Callback"
        Me.btnCOSCallback.UseVisualStyleBackColor = True
        '
        'MainDlg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(853, 580)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.btnDISetFilterEn)
        Me.Controls.Add(Me.label14)
        Me.Controls.Add(Me.DIFtrEn7)
        Me.Controls.Add(Me.DIFtrEn6)
        Me.Controls.Add(Me.DIFtrEn5)
        Me.Controls.Add(Me.label12)
        Me.Controls.Add(Me.label13)
        Me.Controls.Add(Me.btnDIMinPW)
        Me.Controls.Add(Me.tbDIMinPW)
        Me.Controls.Add(Me.btnDIReadLine)
        Me.Controls.Add(Me.label11)
        Me.Controls.Add(Me.DIFtrEn4)
        Me.Controls.Add(Me.DIFtrEn3)
        Me.Controls.Add(Me.DIFtrEn2)
        Me.Controls.Add(Me.DIFtrEn1)
        Me.Controls.Add(Me.DIFtrEn0)
        Me.Controls.Add(Me.btnDIReadPort)
        Me.Controls.Add(Me.DI7)
        Me.Controls.Add(Me.DI6)
        Me.Controls.Add(Me.DI5)
        Me.Controls.Add(Me.DI4)
        Me.Controls.Add(Me.DI2)
        Me.Controls.Add(Me.DI3)
        Me.Controls.Add(Me.DI1)
        Me.Controls.Add(Me.DI0)
        Me.Controls.Add(Me.btnDOGetInitPtn)
        Me.Controls.Add(Me.btnDOSetInitPtn)
        Me.Controls.Add(Me.label9)
        Me.Controls.Add(Me.DOGetInitPtn7)
        Me.Controls.Add(Me.DOGetInitPtn6)
        Me.Controls.Add(Me.DOGetInitPtn5)
        Me.Controls.Add(Me.DOGetInitPtn4)
        Me.Controls.Add(Me.DOGetInitPtn3)
        Me.Controls.Add(Me.DOGetInitPtn2)
        Me.Controls.Add(Me.DOGetInitPtn1)
        Me.Controls.Add(Me.DOGetInitPtn0)
        Me.Controls.Add(Me.DOSetInitPtn7)
        Me.Controls.Add(Me.label10)
        Me.Controls.Add(Me.DOSetInitPtn6)
        Me.Controls.Add(Me.DOSetInitPtn5)
        Me.Controls.Add(Me.DOSetInitPtn4)
        Me.Controls.Add(Me.DOSetInitPtn3)
        Me.Controls.Add(Me.DOSetInitPtn2)
        Me.Controls.Add(Me.DOSetInitPtn1)
        Me.Controls.Add(Me.DOSetInitPtn0)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.btnCtr1MinPW)
        Me.Controls.Add(Me.tbCtr1MinPW)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.btnCtr0MinPW)
        Me.Controls.Add(Me.tbCtr0MinPW)
        Me.Controls.Add(Me.groupBox4)
        Me.Controls.Add(Me.btnCtrData1)
        Me.Controls.Add(Me.groupBox3)
        Me.Controls.Add(Me.btnCtrData0)
        Me.Controls.Add(Me.btnCtr1)
        Me.Controls.Add(Me.btnCtr0)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.btnDOReadLine)
        Me.Controls.Add(Me.btnDOReadPort)
        Me.Controls.Add(Me.btnDOWriteLine)
        Me.Controls.Add(Me.btnDOWritePort)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.RelayStatus7)
        Me.Controls.Add(Me.RelayStatus6)
        Me.Controls.Add(Me.RelayStatus5)
        Me.Controls.Add(Me.RelayStatus4)
        Me.Controls.Add(Me.RelayStatus3)
        Me.Controls.Add(Me.RelayStatus2)
        Me.Controls.Add(Me.RelayStatus1)
        Me.Controls.Add(Me.RelayStatus0)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.RelayControl7)
        Me.Controls.Add(Me.RelayControl6)
        Me.Controls.Add(Me.RelayControl5)
        Me.Controls.Add(Me.RelayControl4)
        Me.Controls.Add(Me.RelayControl2)
        Me.Controls.Add(Me.RelayControl3)
        Me.Controls.Add(Me.RelayControl1)
        Me.Controls.Add(Me.RelayControl0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MainDlg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FENVEVIA U7250"
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        Me.groupBox4.ResumeLayout(False)
        Me.groupBox4.PerformLayout()
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox3.PerformLayout()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents tmCOS As System.Windows.Forms.Timer
    Private WithEvents Ctr1RstFC As System.Windows.Forms.CheckBox
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Private WithEvents lbCOSLatchCount As System.Windows.Forms.Label
    Private WithEvents btnCheckCOS As System.Windows.Forms.Button
    Private WithEvents label16 As System.Windows.Forms.Label
    Private WithEvents COSLatchData7 As System.Windows.Forms.CheckBox
    Private WithEvents COSLatchData6 As System.Windows.Forms.CheckBox
    Private WithEvents COSLatchData5 As System.Windows.Forms.CheckBox
    Private WithEvents COSLatchData4 As System.Windows.Forms.CheckBox
    Private WithEvents COSLatchData3 As System.Windows.Forms.CheckBox
    Private WithEvents COSLatchData2 As System.Windows.Forms.CheckBox
    Private WithEvents COSLatchData1 As System.Windows.Forms.CheckBox
    Private WithEvents COSLatchData0 As System.Windows.Forms.CheckBox
    Private WithEvents label15 As System.Windows.Forms.Label
    Private WithEvents DIMsk7 As System.Windows.Forms.CheckBox
    Private WithEvents DIMsk6 As System.Windows.Forms.CheckBox
    Private WithEvents DIMsk5 As System.Windows.Forms.CheckBox
    Private WithEvents DIMsk4 As System.Windows.Forms.CheckBox
    Private WithEvents DIMsk3 As System.Windows.Forms.CheckBox
    Private WithEvents DIMsk2 As System.Windows.Forms.CheckBox
    Private WithEvents DIMsk1 As System.Windows.Forms.CheckBox
    Private WithEvents DIMsk0 As System.Windows.Forms.CheckBox
    Private WithEvents Ctr0Pol As System.Windows.Forms.CheckBox
    Private WithEvents btnDISetFilterEn As System.Windows.Forms.Button
    Private WithEvents Ctr1Pol As System.Windows.Forms.CheckBox
    Private WithEvents label14 As System.Windows.Forms.Label
    Private WithEvents DIFtrEn7 As System.Windows.Forms.CheckBox
    Private WithEvents DIFtrEn6 As System.Windows.Forms.CheckBox
    Private WithEvents DIFtrEn5 As System.Windows.Forms.CheckBox
    Private WithEvents label12 As System.Windows.Forms.Label
    Private WithEvents label13 As System.Windows.Forms.Label
    Private WithEvents Ctr0RstFC As System.Windows.Forms.CheckBox
    Private WithEvents btnDIMinPW As System.Windows.Forms.Button
    Private WithEvents tbDIMinPW As System.Windows.Forms.TextBox
    Private WithEvents btnDIReadLine As System.Windows.Forms.Button
    Private WithEvents label11 As System.Windows.Forms.Label
    Private WithEvents DIFtrEn4 As System.Windows.Forms.CheckBox
    Private WithEvents DIFtrEn3 As System.Windows.Forms.CheckBox
    Private WithEvents DIFtrEn2 As System.Windows.Forms.CheckBox
    Private WithEvents DIFtrEn1 As System.Windows.Forms.CheckBox
    Private WithEvents DIFtrEn0 As System.Windows.Forms.CheckBox
    Private WithEvents btnDIReadPort As System.Windows.Forms.Button
    Private WithEvents DI7 As System.Windows.Forms.CheckBox
    Private WithEvents DI6 As System.Windows.Forms.CheckBox
    Private WithEvents DI5 As System.Windows.Forms.CheckBox
    Private WithEvents DI4 As System.Windows.Forms.CheckBox
    Private WithEvents DI2 As System.Windows.Forms.CheckBox
    Private WithEvents Ctr0RstREC As System.Windows.Forms.CheckBox
    Private WithEvents DI3 As System.Windows.Forms.CheckBox
    Private WithEvents DI1 As System.Windows.Forms.CheckBox
    Private WithEvents DI0 As System.Windows.Forms.CheckBox
    Private WithEvents btnDOGetInitPtn As System.Windows.Forms.Button
    Private WithEvents btnDOSetInitPtn As System.Windows.Forms.Button
    Private WithEvents label9 As System.Windows.Forms.Label
    Private WithEvents DOGetInitPtn7 As System.Windows.Forms.CheckBox
    Private WithEvents DOGetInitPtn6 As System.Windows.Forms.CheckBox
    Private WithEvents DOGetInitPtn5 As System.Windows.Forms.CheckBox
    Private WithEvents DOGetInitPtn4 As System.Windows.Forms.CheckBox
    Private WithEvents DOGetInitPtn3 As System.Windows.Forms.CheckBox
    Private WithEvents DOGetInitPtn2 As System.Windows.Forms.CheckBox
    Private WithEvents DOGetInitPtn1 As System.Windows.Forms.CheckBox
    Private WithEvents DOGetInitPtn0 As System.Windows.Forms.CheckBox
    Private WithEvents label17 As System.Windows.Forms.Label
    Private WithEvents DOSetInitPtn7 As System.Windows.Forms.CheckBox
    Private WithEvents Ctr1EnFilter As System.Windows.Forms.CheckBox
    Private WithEvents label10 As System.Windows.Forms.Label
    Private WithEvents DOSetInitPtn6 As System.Windows.Forms.CheckBox
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents tbRisnum1 As System.Windows.Forms.TextBox
    Private WithEvents label18 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents tbFreq1 As System.Windows.Forms.TextBox
    Private WithEvents tbRisnum0 As System.Windows.Forms.TextBox
    Private WithEvents Ctr0EnFilter As System.Windows.Forms.CheckBox
    Private WithEvents tbFreq0 As System.Windows.Forms.TextBox
    Private WithEvents DOSetInitPtn5 As System.Windows.Forms.CheckBox
    Private WithEvents DOSetInitPtn4 As System.Windows.Forms.CheckBox
    Private WithEvents DOSetInitPtn3 As System.Windows.Forms.CheckBox
    Private WithEvents DOSetInitPtn2 As System.Windows.Forms.CheckBox
    Private WithEvents DOSetInitPtn1 As System.Windows.Forms.CheckBox
    Private WithEvents DOSetInitPtn0 As System.Windows.Forms.CheckBox
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents btnCtr1MinPW As System.Windows.Forms.Button
    Private WithEvents tbCtr1MinPW As System.Windows.Forms.TextBox
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents btnCtr0MinPW As System.Windows.Forms.Button
    Private WithEvents tbCtr0MinPW As System.Windows.Forms.TextBox
    Private WithEvents groupBox4 As System.Windows.Forms.GroupBox
    Private WithEvents btnCtrData1 As System.Windows.Forms.Button
    Private WithEvents groupBox3 As System.Windows.Forms.GroupBox
    Private WithEvents btnCtrData0 As System.Windows.Forms.Button
    Private WithEvents btnCtr1 As System.Windows.Forms.Button
    Private WithEvents btnCtr0 As System.Windows.Forms.Button
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents Ctr1RstREC As System.Windows.Forms.CheckBox
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents btnDOReadLine As System.Windows.Forms.Button
    Private WithEvents btnDOReadPort As System.Windows.Forms.Button
    Private WithEvents btnDOWriteLine As System.Windows.Forms.Button
    Private WithEvents btnDOWritePort As System.Windows.Forms.Button
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents RelayStatus7 As System.Windows.Forms.CheckBox
    Private WithEvents RelayStatus6 As System.Windows.Forms.CheckBox
    Private WithEvents RelayStatus5 As System.Windows.Forms.CheckBox
    Private WithEvents RelayStatus4 As System.Windows.Forms.CheckBox
    Private WithEvents RelayStatus3 As System.Windows.Forms.CheckBox
    Private WithEvents RelayStatus2 As System.Windows.Forms.CheckBox
    Private WithEvents RelayStatus1 As System.Windows.Forms.CheckBox
    Private WithEvents RelayStatus0 As System.Windows.Forms.CheckBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents RelayControl7 As System.Windows.Forms.CheckBox
    Private WithEvents RelayControl6 As System.Windows.Forms.CheckBox
    Private WithEvents RelayControl5 As System.Windows.Forms.CheckBox
    Private WithEvents RelayControl4 As System.Windows.Forms.CheckBox
    Private WithEvents RelayControl2 As System.Windows.Forms.CheckBox
    Private WithEvents RelayControl3 As System.Windows.Forms.CheckBox
    Private WithEvents RelayControl1 As System.Windows.Forms.CheckBox
    Private WithEvents RelayControl0 As System.Windows.Forms.CheckBox
    Private WithEvents Label21 As System.Windows.Forms.Label
    Private WithEvents Label19 As System.Windows.Forms.Label
    Private WithEvents Label20 As System.Windows.Forms.Label
    Private WithEvents label22 As System.Windows.Forms.Label
    Private WithEvents btnCOSCallback As System.Windows.Forms.Button
End Class
