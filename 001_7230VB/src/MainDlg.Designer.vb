Partial Class MainDlg
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.label17 = New System.Windows.Forms.Label()
        Me.label4 = New System.Windows.Forms.Label()
        Me.tbRisnum1 = New System.Windows.Forms.TextBox()
        Me.tbFreq0 = New System.Windows.Forms.TextBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.tbFreq1 = New System.Windows.Forms.TextBox()
        Me.DIFtrEnF = New System.Windows.Forms.CheckBox()
        Me.Ctr1RstFC = New System.Windows.Forms.CheckBox()
        Me.label18 = New System.Windows.Forms.Label()
        Me.Ctr1Pol = New System.Windows.Forms.CheckBox()
        Me.Ctr1RstREC = New System.Windows.Forms.CheckBox()
        Me.tbRisnum0 = New System.Windows.Forms.TextBox()
        Me.Ctr1EnFilter = New System.Windows.Forms.CheckBox()
        Me.DIFtrEn4 = New System.Windows.Forms.CheckBox()
        Me.DIFtrEn3 = New System.Windows.Forms.CheckBox()
        Me.DIFtrEn2 = New System.Windows.Forms.CheckBox()
        Me.DIFtrEn1 = New System.Windows.Forms.CheckBox()
        Me.DIFtrEn0 = New System.Windows.Forms.CheckBox()
        Me.label12 = New System.Windows.Forms.Label()
        Me.label13 = New System.Windows.Forms.Label()
        Me.btnDIMinPW = New System.Windows.Forms.Button()
        Me.tbDIMinPW = New System.Windows.Forms.TextBox()
        Me.btnDIReadLine = New System.Windows.Forms.Button()
        Me.btnDIReadPort = New System.Windows.Forms.Button()
        Me.label11 = New System.Windows.Forms.Label()
        Me.DI7 = New System.Windows.Forms.CheckBox()
        Me.DI6 = New System.Windows.Forms.CheckBox()
        Me.DI5 = New System.Windows.Forms.CheckBox()
        Me.DI4 = New System.Windows.Forms.CheckBox()
        Me.DI3 = New System.Windows.Forms.CheckBox()
        Me.btnDOGetInitPtn = New System.Windows.Forms.Button()
        Me.btnDOSetInitPtn = New System.Windows.Forms.Button()
        Me.label9 = New System.Windows.Forms.Label()
        Me.DI2 = New System.Windows.Forms.CheckBox()
        Me.DI1 = New System.Windows.Forms.CheckBox()
        Me.DI0 = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtn7 = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtn6 = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtn5 = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtn4 = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtn3 = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtn2 = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtn1 = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtn0 = New System.Windows.Forms.CheckBox()
        Me.label10 = New System.Windows.Forms.Label()
        Me.DOSetInitPtn7 = New System.Windows.Forms.CheckBox()
        Me.DOSetInitPtn6 = New System.Windows.Forms.CheckBox()
        Me.DOSetInitPtn5 = New System.Windows.Forms.CheckBox()
        Me.DOSetInitPtn4 = New System.Windows.Forms.CheckBox()
        Me.DOSetInitPtn3 = New System.Windows.Forms.CheckBox()
        Me.Ctr0Pol = New System.Windows.Forms.CheckBox()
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
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.Ctr0RstFC = New System.Windows.Forms.CheckBox()
        Me.Ctr0RstREC = New System.Windows.Forms.CheckBox()
        Me.Ctr0EnFilter = New System.Windows.Forms.CheckBox()
        Me.btnDOReadLine = New System.Windows.Forms.Button()
        Me.btnDOReadPort = New System.Windows.Forms.Button()
        Me.btnDOWriteLine = New System.Windows.Forms.Button()
        Me.btnDOWritePort = New System.Windows.Forms.Button()
        Me.label2 = New System.Windows.Forms.Label()
        Me.DOR7 = New System.Windows.Forms.CheckBox()
        Me.DOR6 = New System.Windows.Forms.CheckBox()
        Me.DOR5 = New System.Windows.Forms.CheckBox()
        Me.DOR4 = New System.Windows.Forms.CheckBox()
        Me.DOR3 = New System.Windows.Forms.CheckBox()
        Me.DOR2 = New System.Windows.Forms.CheckBox()
        Me.DOR1 = New System.Windows.Forms.CheckBox()
        Me.DOR0 = New System.Windows.Forms.CheckBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.DOW7 = New System.Windows.Forms.CheckBox()
        Me.DOW6 = New System.Windows.Forms.CheckBox()
        Me.DOW5 = New System.Windows.Forms.CheckBox()
        Me.DOW4 = New System.Windows.Forms.CheckBox()
        Me.DOW2 = New System.Windows.Forms.CheckBox()
        Me.DOW3 = New System.Windows.Forms.CheckBox()
        Me.DOW1 = New System.Windows.Forms.CheckBox()
        Me.DIFtrEnE = New System.Windows.Forms.CheckBox()
        Me.DIFtrEnD = New System.Windows.Forms.CheckBox()
        Me.DIFtrEnC = New System.Windows.Forms.CheckBox()
        Me.DIFtrEnB = New System.Windows.Forms.CheckBox()
        Me.DIFtrEn8 = New System.Windows.Forms.CheckBox()
        Me.label15 = New System.Windows.Forms.Label()
        Me.DIFtrEn9 = New System.Windows.Forms.CheckBox()
        Me.DIFtrEnA = New System.Windows.Forms.CheckBox()
        Me.DIMsk7 = New System.Windows.Forms.CheckBox()
        Me.DIMsk5 = New System.Windows.Forms.CheckBox()
        Me.DIF = New System.Windows.Forms.CheckBox()
        Me.DIE = New System.Windows.Forms.CheckBox()
        Me.DID = New System.Windows.Forms.CheckBox()
        Me.DIB = New System.Windows.Forms.CheckBox()
        Me.DIC = New System.Windows.Forms.CheckBox()
        Me.DIMsk6 = New System.Windows.Forms.CheckBox()
        Me.DIA = New System.Windows.Forms.CheckBox()
        Me.DI9 = New System.Windows.Forms.CheckBox()
        Me.DI8 = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtnF = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtnE = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtnD = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtnC = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtnB = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtnA = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtn9 = New System.Windows.Forms.CheckBox()
        Me.DOGetInitPtn8 = New System.Windows.Forms.CheckBox()
        Me.DOSetInitPtnF = New System.Windows.Forms.CheckBox()
        Me.DOSetInitPtnE = New System.Windows.Forms.CheckBox()
        Me.DOSetInitPtnD = New System.Windows.Forms.CheckBox()
        Me.DOSetInitPtnC = New System.Windows.Forms.CheckBox()
        Me.DOSetInitPtnB = New System.Windows.Forms.CheckBox()
        Me.lbCOSLatchCount = New System.Windows.Forms.Label()
        Me.DOSetInitPtnA = New System.Windows.Forms.CheckBox()
        Me.btnCheckCOS = New System.Windows.Forms.Button()
        Me.label16 = New System.Windows.Forms.Label()
        Me.COSLatchData7 = New System.Windows.Forms.CheckBox()
        Me.DOSetInitPtn9 = New System.Windows.Forms.CheckBox()
        Me.COSLatchData6 = New System.Windows.Forms.CheckBox()
        Me.COSLatchData5 = New System.Windows.Forms.CheckBox()
        Me.COSLatchData4 = New System.Windows.Forms.CheckBox()
        Me.DOSetInitPtn8 = New System.Windows.Forms.CheckBox()
        Me.DORF = New System.Windows.Forms.CheckBox()
        Me.DORC = New System.Windows.Forms.CheckBox()
        Me.DORB = New System.Windows.Forms.CheckBox()
        Me.COSLatchData3 = New System.Windows.Forms.CheckBox()
        Me.DORE = New System.Windows.Forms.CheckBox()
        Me.DORD = New System.Windows.Forms.CheckBox()
        Me.DIMsk4 = New System.Windows.Forms.CheckBox()
        Me.DORA = New System.Windows.Forms.CheckBox()
        Me.DOR9 = New System.Windows.Forms.CheckBox()
        Me.DOR8 = New System.Windows.Forms.CheckBox()
        Me.DOWF = New System.Windows.Forms.CheckBox()
        Me.DOWE = New System.Windows.Forms.CheckBox()
        Me.COSLatchData2 = New System.Windows.Forms.CheckBox()
        Me.DOWD = New System.Windows.Forms.CheckBox()
        Me.DOWB = New System.Windows.Forms.CheckBox()
        Me.DOWA = New System.Windows.Forms.CheckBox()
        Me.COSLatchData0 = New System.Windows.Forms.CheckBox()
        Me.DOWC = New System.Windows.Forms.CheckBox()
        Me.DOW9 = New System.Windows.Forms.CheckBox()
        Me.DOW8 = New System.Windows.Forms.CheckBox()
        Me.label14 = New System.Windows.Forms.Label()
        Me.COSLatchData1 = New System.Windows.Forms.CheckBox()
        Me.DIFtrEn7 = New System.Windows.Forms.CheckBox()
        Me.DIFtrEn6 = New System.Windows.Forms.CheckBox()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.label22 = New System.Windows.Forms.Label()
        Me.COSLatchDataF = New System.Windows.Forms.CheckBox()
        Me.COSLatchDataE = New System.Windows.Forms.CheckBox()
        Me.COSLatchDataD = New System.Windows.Forms.CheckBox()
        Me.COSLatchDataC = New System.Windows.Forms.CheckBox()
        Me.COSLatchDataB = New System.Windows.Forms.CheckBox()
        Me.COSLatchDataA = New System.Windows.Forms.CheckBox()
        Me.COSLatchData9 = New System.Windows.Forms.CheckBox()
        Me.COSLatchData8 = New System.Windows.Forms.CheckBox()
        Me.DIMskF = New System.Windows.Forms.CheckBox()
        Me.DIMskE = New System.Windows.Forms.CheckBox()
        Me.DIMskD = New System.Windows.Forms.CheckBox()
        Me.DIMskC = New System.Windows.Forms.CheckBox()
        Me.DIMskB = New System.Windows.Forms.CheckBox()
        Me.DIMskA = New System.Windows.Forms.CheckBox()
        Me.DIMsk9 = New System.Windows.Forms.CheckBox()
        Me.DIMsk8 = New System.Windows.Forms.CheckBox()
        Me.DIMsk3 = New System.Windows.Forms.CheckBox()
        Me.DIMsk2 = New System.Windows.Forms.CheckBox()
        Me.DIMsk1 = New System.Windows.Forms.CheckBox()
        Me.DIMsk0 = New System.Windows.Forms.CheckBox()
        Me.btnDISetFilterEn = New System.Windows.Forms.Button()
        Me.DIFtrEn5 = New System.Windows.Forms.CheckBox()
        Me.tmCOS = New System.Windows.Forms.Timer(Me.components)
        Me.DOW0 = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.btnCOSCallback = New System.Windows.Forms.Button()
        Me.groupBox4.SuspendLayout()
        Me.groupBox3.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        Me.panel1.SuspendLayout()
        Me.SuspendLayout()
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
        'tbFreq0
        '
        Me.tbFreq0.Location = New System.Drawing.Point(23, 61)
        Me.tbFreq0.Name = "tbFreq0"
        Me.tbFreq0.Size = New System.Drawing.Size(100, 21)
        Me.tbFreq0.TabIndex = 26
        Me.tbFreq0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'DIFtrEnF
        '
        Me.DIFtrEnF.AutoSize = True
        Me.DIFtrEnF.Location = New System.Drawing.Point(440, 79)
        Me.DIFtrEnF.Name = "DIFtrEnF"
        Me.DIFtrEnF.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEnF.TabIndex = 417
        Me.DIFtrEnF.UseVisualStyleBackColor = True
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
        'Ctr1Pol
        '
        Me.Ctr1Pol.AutoSize = True
        Me.Ctr1Pol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctr1Pol.Location = New System.Drawing.Point(9, 78)
        Me.Ctr1Pol.Name = "Ctr1Pol"
        Me.Ctr1Pol.Size = New System.Drawing.Size(112, 19)
        Me.Ctr1Pol.TabIndex = 4
        Me.Ctr1Pol.Text = "Counter Polarity"
        Me.Ctr1Pol.UseVisualStyleBackColor = True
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
        'tbRisnum0
        '
        Me.tbRisnum0.Location = New System.Drawing.Point(23, 27)
        Me.tbRisnum0.Name = "tbRisnum0"
        Me.tbRisnum0.Size = New System.Drawing.Size(100, 21)
        Me.tbRisnum0.TabIndex = 26
        Me.tbRisnum0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'DIFtrEn4
        '
        Me.DIFtrEn4.AutoSize = True
        Me.DIFtrEn4.Location = New System.Drawing.Point(518, 94)
        Me.DIFtrEn4.Name = "DIFtrEn4"
        Me.DIFtrEn4.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEn4.TabIndex = 363
        Me.DIFtrEn4.UseVisualStyleBackColor = True
        '
        'DIFtrEn3
        '
        Me.DIFtrEn3.AutoSize = True
        Me.DIFtrEn3.Location = New System.Drawing.Point(544, 94)
        Me.DIFtrEn3.Name = "DIFtrEn3"
        Me.DIFtrEn3.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEn3.TabIndex = 362
        Me.DIFtrEn3.UseVisualStyleBackColor = True
        '
        'DIFtrEn2
        '
        Me.DIFtrEn2.AutoSize = True
        Me.DIFtrEn2.Location = New System.Drawing.Point(570, 94)
        Me.DIFtrEn2.Name = "DIFtrEn2"
        Me.DIFtrEn2.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEn2.TabIndex = 361
        Me.DIFtrEn2.UseVisualStyleBackColor = True
        '
        'DIFtrEn1
        '
        Me.DIFtrEn1.AutoSize = True
        Me.DIFtrEn1.Location = New System.Drawing.Point(596, 94)
        Me.DIFtrEn1.Name = "DIFtrEn1"
        Me.DIFtrEn1.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEn1.TabIndex = 360
        Me.DIFtrEn1.UseVisualStyleBackColor = True
        '
        'DIFtrEn0
        '
        Me.DIFtrEn0.AutoSize = True
        Me.DIFtrEn0.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DIFtrEn0.Location = New System.Drawing.Point(622, 93)
        Me.DIFtrEn0.Name = "DIFtrEn0"
        Me.DIFtrEn0.Size = New System.Drawing.Size(38, 16)
        Me.DIFtrEn0.TabIndex = 359
        Me.DIFtrEn0.Text = "d0"
        Me.DIFtrEn0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DIFtrEn0.UseVisualStyleBackColor = True
        '
        'label12
        '
        Me.label12.AutoSize = True
        Me.label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label12.Location = New System.Drawing.Point(656, 119)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(196, 15)
        Me.label12.TabIndex = 358
        Me.label12.Text = "Digital Filter Minimum Pulse Width"
        '
        'label13
        '
        Me.label13.AutoSize = True
        Me.label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label13.Location = New System.Drawing.Point(789, 140)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(65, 15)
        Me.label13.TabIndex = 355
        Me.label13.Text = "1/(48MHz)"
        '
        'btnDIMinPW
        '
        Me.btnDIMinPW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDIMinPW.Location = New System.Drawing.Point(773, 164)
        Me.btnDIMinPW.Name = "btnDIMinPW"
        Me.btnDIMinPW.Size = New System.Drawing.Size(49, 23)
        Me.btnDIMinPW.TabIndex = 357
        Me.btnDIMinPW.Text = "Set"
        Me.btnDIMinPW.UseVisualStyleBackColor = True
        '
        'tbDIMinPW
        '
        Me.tbDIMinPW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDIMinPW.Location = New System.Drawing.Point(659, 137)
        Me.tbDIMinPW.Name = "tbDIMinPW"
        Me.tbDIMinPW.Size = New System.Drawing.Size(125, 21)
        Me.tbDIMinPW.TabIndex = 356
        Me.tbDIMinPW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnDIReadLine
        '
        Me.btnDIReadLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDIReadLine.Location = New System.Drawing.Point(754, 27)
        Me.btnDIReadLine.Name = "btnDIReadLine"
        Me.btnDIReadLine.Size = New System.Drawing.Size(80, 23)
        Me.btnDIReadLine.TabIndex = 354
        Me.btnDIReadLine.Text = "Read Line"
        Me.btnDIReadLine.UseVisualStyleBackColor = True
        '
        'btnDIReadPort
        '
        Me.btnDIReadPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDIReadPort.Location = New System.Drawing.Point(667, 27)
        Me.btnDIReadPort.Name = "btnDIReadPort"
        Me.btnDIReadPort.Size = New System.Drawing.Size(80, 23)
        Me.btnDIReadPort.TabIndex = 0
        Me.btnDIReadPort.Text = "Read Port"
        Me.btnDIReadPort.UseVisualStyleBackColor = True
        '
        'label11
        '
        Me.label11.AutoSize = True
        Me.label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label11.Location = New System.Drawing.Point(436, 8)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(23, 16)
        Me.label11.TabIndex = 352
        Me.label11.Text = "DI"
        '
        'DI7
        '
        Me.DI7.AutoSize = True
        Me.DI7.Location = New System.Drawing.Point(441, 39)
        Me.DI7.Name = "DI7"
        Me.DI7.Size = New System.Drawing.Size(15, 14)
        Me.DI7.TabIndex = 351
        Me.DI7.UseVisualStyleBackColor = True
        '
        'DI6
        '
        Me.DI6.AutoSize = True
        Me.DI6.Location = New System.Drawing.Point(467, 39)
        Me.DI6.Name = "DI6"
        Me.DI6.Size = New System.Drawing.Size(15, 14)
        Me.DI6.TabIndex = 350
        Me.DI6.UseVisualStyleBackColor = True
        '
        'DI5
        '
        Me.DI5.AutoSize = True
        Me.DI5.Location = New System.Drawing.Point(493, 39)
        Me.DI5.Name = "DI5"
        Me.DI5.Size = New System.Drawing.Size(15, 14)
        Me.DI5.TabIndex = 349
        Me.DI5.UseVisualStyleBackColor = True
        '
        'DI4
        '
        Me.DI4.AutoSize = True
        Me.DI4.Location = New System.Drawing.Point(519, 39)
        Me.DI4.Name = "DI4"
        Me.DI4.Size = New System.Drawing.Size(15, 14)
        Me.DI4.TabIndex = 348
        Me.DI4.UseVisualStyleBackColor = True
        '
        'DI3
        '
        Me.DI3.AutoSize = True
        Me.DI3.Location = New System.Drawing.Point(545, 39)
        Me.DI3.Name = "DI3"
        Me.DI3.Size = New System.Drawing.Size(15, 14)
        Me.DI3.TabIndex = 347
        Me.DI3.UseVisualStyleBackColor = True
        '
        'btnDOGetInitPtn
        '
        Me.btnDOGetInitPtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDOGetInitPtn.Location = New System.Drawing.Point(244, 172)
        Me.btnDOGetInitPtn.Name = "btnDOGetInitPtn"
        Me.btnDOGetInitPtn.Size = New System.Drawing.Size(80, 23)
        Me.btnDOGetInitPtn.TabIndex = 343
        Me.btnDOGetInitPtn.Text = "Get"
        Me.btnDOGetInitPtn.UseVisualStyleBackColor = True
        '
        'btnDOSetInitPtn
        '
        Me.btnDOSetInitPtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDOSetInitPtn.Location = New System.Drawing.Point(244, 124)
        Me.btnDOSetInitPtn.Name = "btnDOSetInitPtn"
        Me.btnDOSetInitPtn.Size = New System.Drawing.Size(80, 23)
        Me.btnDOSetInitPtn.TabIndex = 342
        Me.btnDOSetInitPtn.Text = "Set"
        Me.btnDOSetInitPtn.UseVisualStyleBackColor = True
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label9.Location = New System.Drawing.Point(12, 153)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(124, 16)
        Me.label9.TabIndex = 341
        Me.label9.Text = "DO Initial Pattern"
        '
        'DI2
        '
        Me.DI2.AutoSize = True
        Me.DI2.Location = New System.Drawing.Point(571, 39)
        Me.DI2.Name = "DI2"
        Me.DI2.Size = New System.Drawing.Size(15, 14)
        Me.DI2.TabIndex = 346
        Me.DI2.UseVisualStyleBackColor = True
        '
        'DI1
        '
        Me.DI1.AutoSize = True
        Me.DI1.Location = New System.Drawing.Point(597, 39)
        Me.DI1.Name = "DI1"
        Me.DI1.Size = New System.Drawing.Size(15, 14)
        Me.DI1.TabIndex = 345
        Me.DI1.UseVisualStyleBackColor = True
        '
        'DI0
        '
        Me.DI0.AutoSize = True
        Me.DI0.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DI0.Location = New System.Drawing.Point(623, 38)
        Me.DI0.Name = "DI0"
        Me.DI0.Size = New System.Drawing.Size(38, 16)
        Me.DI0.TabIndex = 344
        Me.DI0.Text = "d0"
        Me.DI0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DI0.UseVisualStyleBackColor = True
        '
        'DOGetInitPtn7
        '
        Me.DOGetInitPtn7.AutoSize = True
        Me.DOGetInitPtn7.Location = New System.Drawing.Point(17, 185)
        Me.DOGetInitPtn7.Name = "DOGetInitPtn7"
        Me.DOGetInitPtn7.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtn7.TabIndex = 340
        Me.DOGetInitPtn7.UseVisualStyleBackColor = True
        '
        'DOGetInitPtn6
        '
        Me.DOGetInitPtn6.AutoSize = True
        Me.DOGetInitPtn6.Location = New System.Drawing.Point(43, 185)
        Me.DOGetInitPtn6.Name = "DOGetInitPtn6"
        Me.DOGetInitPtn6.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtn6.TabIndex = 339
        Me.DOGetInitPtn6.UseVisualStyleBackColor = True
        '
        'DOGetInitPtn5
        '
        Me.DOGetInitPtn5.AutoSize = True
        Me.DOGetInitPtn5.Location = New System.Drawing.Point(69, 185)
        Me.DOGetInitPtn5.Name = "DOGetInitPtn5"
        Me.DOGetInitPtn5.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtn5.TabIndex = 338
        Me.DOGetInitPtn5.UseVisualStyleBackColor = True
        '
        'DOGetInitPtn4
        '
        Me.DOGetInitPtn4.AutoSize = True
        Me.DOGetInitPtn4.Location = New System.Drawing.Point(95, 185)
        Me.DOGetInitPtn4.Name = "DOGetInitPtn4"
        Me.DOGetInitPtn4.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtn4.TabIndex = 337
        Me.DOGetInitPtn4.UseVisualStyleBackColor = True
        '
        'DOGetInitPtn3
        '
        Me.DOGetInitPtn3.AutoSize = True
        Me.DOGetInitPtn3.Location = New System.Drawing.Point(121, 185)
        Me.DOGetInitPtn3.Name = "DOGetInitPtn3"
        Me.DOGetInitPtn3.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtn3.TabIndex = 336
        Me.DOGetInitPtn3.UseVisualStyleBackColor = True
        '
        'DOGetInitPtn2
        '
        Me.DOGetInitPtn2.AutoSize = True
        Me.DOGetInitPtn2.Location = New System.Drawing.Point(147, 185)
        Me.DOGetInitPtn2.Name = "DOGetInitPtn2"
        Me.DOGetInitPtn2.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtn2.TabIndex = 335
        Me.DOGetInitPtn2.UseVisualStyleBackColor = True
        '
        'DOGetInitPtn1
        '
        Me.DOGetInitPtn1.AutoSize = True
        Me.DOGetInitPtn1.Location = New System.Drawing.Point(173, 185)
        Me.DOGetInitPtn1.Name = "DOGetInitPtn1"
        Me.DOGetInitPtn1.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtn1.TabIndex = 334
        Me.DOGetInitPtn1.UseVisualStyleBackColor = True
        '
        'DOGetInitPtn0
        '
        Me.DOGetInitPtn0.AutoSize = True
        Me.DOGetInitPtn0.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DOGetInitPtn0.Location = New System.Drawing.Point(199, 184)
        Me.DOGetInitPtn0.Name = "DOGetInitPtn0"
        Me.DOGetInitPtn0.Size = New System.Drawing.Size(38, 16)
        Me.DOGetInitPtn0.TabIndex = 333
        Me.DOGetInitPtn0.Text = "d0"
        Me.DOGetInitPtn0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DOGetInitPtn0.UseVisualStyleBackColor = True
        '
        'label10
        '
        Me.label10.AutoSize = True
        Me.label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label10.Location = New System.Drawing.Point(12, 105)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(124, 16)
        Me.label10.TabIndex = 332
        Me.label10.Text = "DO Initial Pattern"
        '
        'DOSetInitPtn7
        '
        Me.DOSetInitPtn7.AutoSize = True
        Me.DOSetInitPtn7.Location = New System.Drawing.Point(17, 136)
        Me.DOSetInitPtn7.Name = "DOSetInitPtn7"
        Me.DOSetInitPtn7.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtn7.TabIndex = 331
        Me.DOSetInitPtn7.UseVisualStyleBackColor = True
        '
        'DOSetInitPtn6
        '
        Me.DOSetInitPtn6.AutoSize = True
        Me.DOSetInitPtn6.Location = New System.Drawing.Point(43, 136)
        Me.DOSetInitPtn6.Name = "DOSetInitPtn6"
        Me.DOSetInitPtn6.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtn6.TabIndex = 330
        Me.DOSetInitPtn6.UseVisualStyleBackColor = True
        '
        'DOSetInitPtn5
        '
        Me.DOSetInitPtn5.AutoSize = True
        Me.DOSetInitPtn5.Location = New System.Drawing.Point(69, 136)
        Me.DOSetInitPtn5.Name = "DOSetInitPtn5"
        Me.DOSetInitPtn5.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtn5.TabIndex = 329
        Me.DOSetInitPtn5.UseVisualStyleBackColor = True
        '
        'DOSetInitPtn4
        '
        Me.DOSetInitPtn4.AutoSize = True
        Me.DOSetInitPtn4.Location = New System.Drawing.Point(95, 136)
        Me.DOSetInitPtn4.Name = "DOSetInitPtn4"
        Me.DOSetInitPtn4.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtn4.TabIndex = 328
        Me.DOSetInitPtn4.UseVisualStyleBackColor = True
        '
        'DOSetInitPtn3
        '
        Me.DOSetInitPtn3.AutoSize = True
        Me.DOSetInitPtn3.Location = New System.Drawing.Point(121, 136)
        Me.DOSetInitPtn3.Name = "DOSetInitPtn3"
        Me.DOSetInitPtn3.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtn3.TabIndex = 327
        Me.DOSetInitPtn3.UseVisualStyleBackColor = True
        '
        'Ctr0Pol
        '
        Me.Ctr0Pol.AutoSize = True
        Me.Ctr0Pol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctr0Pol.Location = New System.Drawing.Point(9, 78)
        Me.Ctr0Pol.Name = "Ctr0Pol"
        Me.Ctr0Pol.Size = New System.Drawing.Size(112, 19)
        Me.Ctr0Pol.TabIndex = 3
        Me.Ctr0Pol.Text = "Counter Polarity"
        Me.Ctr0Pol.UseVisualStyleBackColor = True
        '
        'DOSetInitPtn2
        '
        Me.DOSetInitPtn2.AutoSize = True
        Me.DOSetInitPtn2.Location = New System.Drawing.Point(147, 136)
        Me.DOSetInitPtn2.Name = "DOSetInitPtn2"
        Me.DOSetInitPtn2.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtn2.TabIndex = 326
        Me.DOSetInitPtn2.UseVisualStyleBackColor = True
        '
        'DOSetInitPtn1
        '
        Me.DOSetInitPtn1.AutoSize = True
        Me.DOSetInitPtn1.Location = New System.Drawing.Point(173, 136)
        Me.DOSetInitPtn1.Name = "DOSetInitPtn1"
        Me.DOSetInitPtn1.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtn1.TabIndex = 325
        Me.DOSetInitPtn1.UseVisualStyleBackColor = True
        '
        'DOSetInitPtn0
        '
        Me.DOSetInitPtn0.AutoSize = True
        Me.DOSetInitPtn0.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DOSetInitPtn0.Location = New System.Drawing.Point(199, 135)
        Me.DOSetInitPtn0.Name = "DOSetInitPtn0"
        Me.DOSetInitPtn0.Size = New System.Drawing.Size(38, 16)
        Me.DOSetInitPtn0.TabIndex = 324
        Me.DOSetInitPtn0.Text = "d0"
        Me.DOSetInitPtn0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DOSetInitPtn0.UseVisualStyleBackColor = True
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.Location = New System.Drawing.Point(248, 495)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(196, 15)
        Me.label7.TabIndex = 323
        Me.label7.Text = "Digital Filter Minimum Pulse Width"
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label8.Location = New System.Drawing.Point(380, 514)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(65, 15)
        Me.label8.TabIndex = 320
        Me.label8.Text = "1/(48MHz)"
        '
        'btnCtr1MinPW
        '
        Me.btnCtr1MinPW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtr1MinPW.Location = New System.Drawing.Point(361, 537)
        Me.btnCtr1MinPW.Name = "btnCtr1MinPW"
        Me.btnCtr1MinPW.Size = New System.Drawing.Size(49, 23)
        Me.btnCtr1MinPW.TabIndex = 322
        Me.btnCtr1MinPW.Text = "Set"
        Me.btnCtr1MinPW.UseVisualStyleBackColor = True
        '
        'tbCtr1MinPW
        '
        Me.tbCtr1MinPW.Location = New System.Drawing.Point(251, 511)
        Me.tbCtr1MinPW.Name = "tbCtr1MinPW"
        Me.tbCtr1MinPW.Size = New System.Drawing.Size(123, 20)
        Me.tbCtr1MinPW.TabIndex = 321
        Me.tbCtr1MinPW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(39, 495)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(196, 15)
        Me.label6.TabIndex = 319
        Me.label6.Text = "Digital Filter Minimum Pulse Width"
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(171, 514)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(65, 15)
        Me.label5.TabIndex = 314
        Me.label5.Text = "1/(48MHz)"
        '
        'btnCtr0MinPW
        '
        Me.btnCtr0MinPW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtr0MinPW.Location = New System.Drawing.Point(151, 537)
        Me.btnCtr0MinPW.Name = "btnCtr0MinPW"
        Me.btnCtr0MinPW.Size = New System.Drawing.Size(49, 23)
        Me.btnCtr0MinPW.TabIndex = 318
        Me.btnCtr0MinPW.Text = "Set"
        Me.btnCtr0MinPW.UseVisualStyleBackColor = True
        '
        'tbCtr0MinPW
        '
        Me.tbCtr0MinPW.Location = New System.Drawing.Point(42, 511)
        Me.tbCtr0MinPW.Name = "tbCtr0MinPW"
        Me.tbCtr0MinPW.Size = New System.Drawing.Size(123, 20)
        Me.tbCtr0MinPW.TabIndex = 317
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
        Me.groupBox4.TabIndex = 316
        Me.groupBox4.TabStop = False
        Me.groupBox4.Text = "Counter 1 Data"
        '
        'btnCtrData1
        '
        Me.btnCtrData1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtrData1.Location = New System.Drawing.Point(361, 454)
        Me.btnCtrData1.Name = "btnCtrData1"
        Me.btnCtrData1.Size = New System.Drawing.Size(49, 23)
        Me.btnCtrData1.TabIndex = 315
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
        Me.groupBox3.TabIndex = 313
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "Counter 0 Data"
        '
        'btnCtrData0
        '
        Me.btnCtrData0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtrData0.Location = New System.Drawing.Point(151, 454)
        Me.btnCtrData0.Name = "btnCtrData0"
        Me.btnCtrData0.Size = New System.Drawing.Size(49, 23)
        Me.btnCtrData0.TabIndex = 312
        Me.btnCtrData0.Text = "Get"
        Me.btnCtrData0.UseVisualStyleBackColor = True
        '
        'btnCtr1
        '
        Me.btnCtr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtr1.Location = New System.Drawing.Point(361, 316)
        Me.btnCtr1.Name = "btnCtr1"
        Me.btnCtr1.Size = New System.Drawing.Size(49, 23)
        Me.btnCtr1.TabIndex = 311
        Me.btnCtr1.Text = "Set"
        Me.btnCtr1.UseVisualStyleBackColor = True
        '
        'btnCtr0
        '
        Me.btnCtr0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtr0.Location = New System.Drawing.Point(151, 316)
        Me.btnCtr0.Name = "btnCtr0"
        Me.btnCtr0.Size = New System.Drawing.Size(49, 23)
        Me.btnCtr0.TabIndex = 310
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
        Me.groupBox2.TabIndex = 309
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Counter 1 Control"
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
        Me.groupBox1.TabIndex = 308
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Counter 0 Control"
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
        'btnDOReadLine
        '
        Me.btnDOReadLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDOReadLine.Location = New System.Drawing.Point(330, 76)
        Me.btnDOReadLine.Name = "btnDOReadLine"
        Me.btnDOReadLine.Size = New System.Drawing.Size(80, 23)
        Me.btnDOReadLine.TabIndex = 307
        Me.btnDOReadLine.Text = "Read Line"
        Me.btnDOReadLine.UseVisualStyleBackColor = True
        '
        'btnDOReadPort
        '
        Me.btnDOReadPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDOReadPort.Location = New System.Drawing.Point(244, 76)
        Me.btnDOReadPort.Name = "btnDOReadPort"
        Me.btnDOReadPort.Size = New System.Drawing.Size(80, 23)
        Me.btnDOReadPort.TabIndex = 306
        Me.btnDOReadPort.Text = "Read Port"
        Me.btnDOReadPort.UseVisualStyleBackColor = True
        '
        'btnDOWriteLine
        '
        Me.btnDOWriteLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDOWriteLine.Location = New System.Drawing.Point(330, 28)
        Me.btnDOWriteLine.Name = "btnDOWriteLine"
        Me.btnDOWriteLine.Size = New System.Drawing.Size(80, 23)
        Me.btnDOWriteLine.TabIndex = 305
        Me.btnDOWriteLine.Text = "Write Line"
        Me.btnDOWriteLine.UseVisualStyleBackColor = True
        '
        'btnDOWritePort
        '
        Me.btnDOWritePort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDOWritePort.Location = New System.Drawing.Point(244, 28)
        Me.btnDOWritePort.Name = "btnDOWritePort"
        Me.btnDOWritePort.Size = New System.Drawing.Size(80, 23)
        Me.btnDOWritePort.TabIndex = 304
        Me.btnDOWritePort.Text = "Write Port"
        Me.btnDOWritePort.UseVisualStyleBackColor = True
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(12, 57)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(72, 16)
        Me.label2.TabIndex = 303
        Me.label2.Text = "DO Read"
        '
        'DOR7
        '
        Me.DOR7.AutoSize = True
        Me.DOR7.Location = New System.Drawing.Point(17, 88)
        Me.DOR7.Name = "DOR7"
        Me.DOR7.Size = New System.Drawing.Size(15, 14)
        Me.DOR7.TabIndex = 302
        Me.DOR7.UseVisualStyleBackColor = True
        '
        'DOR6
        '
        Me.DOR6.AutoSize = True
        Me.DOR6.Location = New System.Drawing.Point(43, 88)
        Me.DOR6.Name = "DOR6"
        Me.DOR6.Size = New System.Drawing.Size(15, 14)
        Me.DOR6.TabIndex = 301
        Me.DOR6.UseVisualStyleBackColor = True
        '
        'DOR5
        '
        Me.DOR5.AutoSize = True
        Me.DOR5.Location = New System.Drawing.Point(69, 88)
        Me.DOR5.Name = "DOR5"
        Me.DOR5.Size = New System.Drawing.Size(15, 14)
        Me.DOR5.TabIndex = 300
        Me.DOR5.UseVisualStyleBackColor = True
        '
        'DOR4
        '
        Me.DOR4.AutoSize = True
        Me.DOR4.Location = New System.Drawing.Point(95, 88)
        Me.DOR4.Name = "DOR4"
        Me.DOR4.Size = New System.Drawing.Size(15, 14)
        Me.DOR4.TabIndex = 299
        Me.DOR4.UseVisualStyleBackColor = True
        '
        'DOR3
        '
        Me.DOR3.AutoSize = True
        Me.DOR3.Location = New System.Drawing.Point(121, 88)
        Me.DOR3.Name = "DOR3"
        Me.DOR3.Size = New System.Drawing.Size(15, 14)
        Me.DOR3.TabIndex = 298
        Me.DOR3.UseVisualStyleBackColor = True
        '
        'DOR2
        '
        Me.DOR2.AutoSize = True
        Me.DOR2.Location = New System.Drawing.Point(147, 88)
        Me.DOR2.Name = "DOR2"
        Me.DOR2.Size = New System.Drawing.Size(15, 14)
        Me.DOR2.TabIndex = 297
        Me.DOR2.UseVisualStyleBackColor = True
        '
        'DOR1
        '
        Me.DOR1.AutoSize = True
        Me.DOR1.Location = New System.Drawing.Point(173, 88)
        Me.DOR1.Name = "DOR1"
        Me.DOR1.Size = New System.Drawing.Size(15, 14)
        Me.DOR1.TabIndex = 296
        Me.DOR1.UseVisualStyleBackColor = True
        '
        'DOR0
        '
        Me.DOR0.AutoSize = True
        Me.DOR0.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DOR0.Location = New System.Drawing.Point(199, 87)
        Me.DOR0.Name = "DOR0"
        Me.DOR0.Size = New System.Drawing.Size(38, 16)
        Me.DOR0.TabIndex = 295
        Me.DOR0.Text = "d0"
        Me.DOR0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DOR0.UseVisualStyleBackColor = True
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(12, 9)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(70, 16)
        Me.label1.TabIndex = 0
        Me.label1.Text = "DO Write"
        '
        'DOW7
        '
        Me.DOW7.AutoSize = True
        Me.DOW7.Location = New System.Drawing.Point(17, 40)
        Me.DOW7.Name = "DOW7"
        Me.DOW7.Size = New System.Drawing.Size(15, 14)
        Me.DOW7.TabIndex = 293
        Me.DOW7.UseVisualStyleBackColor = True
        '
        'DOW6
        '
        Me.DOW6.AutoSize = True
        Me.DOW6.Location = New System.Drawing.Point(43, 40)
        Me.DOW6.Name = "DOW6"
        Me.DOW6.Size = New System.Drawing.Size(15, 14)
        Me.DOW6.TabIndex = 292
        Me.DOW6.UseVisualStyleBackColor = True
        '
        'DOW5
        '
        Me.DOW5.AutoSize = True
        Me.DOW5.Location = New System.Drawing.Point(69, 40)
        Me.DOW5.Name = "DOW5"
        Me.DOW5.Size = New System.Drawing.Size(15, 14)
        Me.DOW5.TabIndex = 291
        Me.DOW5.UseVisualStyleBackColor = True
        '
        'DOW4
        '
        Me.DOW4.AutoSize = True
        Me.DOW4.Location = New System.Drawing.Point(95, 40)
        Me.DOW4.Name = "DOW4"
        Me.DOW4.Size = New System.Drawing.Size(15, 14)
        Me.DOW4.TabIndex = 290
        Me.DOW4.UseVisualStyleBackColor = True
        '
        'DOW2
        '
        Me.DOW2.AutoSize = True
        Me.DOW2.Location = New System.Drawing.Point(147, 40)
        Me.DOW2.Name = "DOW2"
        Me.DOW2.Size = New System.Drawing.Size(15, 14)
        Me.DOW2.TabIndex = 288
        Me.DOW2.UseVisualStyleBackColor = True
        '
        'DOW3
        '
        Me.DOW3.AutoSize = True
        Me.DOW3.Location = New System.Drawing.Point(121, 40)
        Me.DOW3.Name = "DOW3"
        Me.DOW3.Size = New System.Drawing.Size(15, 14)
        Me.DOW3.TabIndex = 289
        Me.DOW3.UseVisualStyleBackColor = True
        '
        'DOW1
        '
        Me.DOW1.AutoSize = True
        Me.DOW1.Location = New System.Drawing.Point(173, 40)
        Me.DOW1.Name = "DOW1"
        Me.DOW1.Size = New System.Drawing.Size(15, 14)
        Me.DOW1.TabIndex = 287
        Me.DOW1.UseVisualStyleBackColor = True
        '
        'DIFtrEnE
        '
        Me.DIFtrEnE.AutoSize = True
        Me.DIFtrEnE.Location = New System.Drawing.Point(466, 79)
        Me.DIFtrEnE.Name = "DIFtrEnE"
        Me.DIFtrEnE.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEnE.TabIndex = 416
        Me.DIFtrEnE.UseVisualStyleBackColor = True
        '
        'DIFtrEnD
        '
        Me.DIFtrEnD.AutoSize = True
        Me.DIFtrEnD.Location = New System.Drawing.Point(492, 79)
        Me.DIFtrEnD.Name = "DIFtrEnD"
        Me.DIFtrEnD.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEnD.TabIndex = 415
        Me.DIFtrEnD.UseVisualStyleBackColor = True
        '
        'DIFtrEnC
        '
        Me.DIFtrEnC.AutoSize = True
        Me.DIFtrEnC.Location = New System.Drawing.Point(518, 79)
        Me.DIFtrEnC.Name = "DIFtrEnC"
        Me.DIFtrEnC.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEnC.TabIndex = 414
        Me.DIFtrEnC.UseVisualStyleBackColor = True
        '
        'DIFtrEnB
        '
        Me.DIFtrEnB.AutoSize = True
        Me.DIFtrEnB.Location = New System.Drawing.Point(544, 79)
        Me.DIFtrEnB.Name = "DIFtrEnB"
        Me.DIFtrEnB.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEnB.TabIndex = 413
        Me.DIFtrEnB.UseVisualStyleBackColor = True
        '
        'DIFtrEn8
        '
        Me.DIFtrEn8.AutoSize = True
        Me.DIFtrEn8.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DIFtrEn8.Location = New System.Drawing.Point(622, 78)
        Me.DIFtrEn8.Name = "DIFtrEn8"
        Me.DIFtrEn8.Size = New System.Drawing.Size(38, 16)
        Me.DIFtrEn8.TabIndex = 410
        Me.DIFtrEn8.Text = "d8"
        Me.DIFtrEn8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DIFtrEn8.UseVisualStyleBackColor = True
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
        'DIFtrEn9
        '
        Me.DIFtrEn9.AutoSize = True
        Me.DIFtrEn9.Location = New System.Drawing.Point(596, 79)
        Me.DIFtrEn9.Name = "DIFtrEn9"
        Me.DIFtrEn9.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEn9.TabIndex = 411
        Me.DIFtrEn9.UseVisualStyleBackColor = True
        '
        'DIFtrEnA
        '
        Me.DIFtrEnA.AutoSize = True
        Me.DIFtrEnA.Location = New System.Drawing.Point(570, 79)
        Me.DIFtrEnA.Name = "DIFtrEnA"
        Me.DIFtrEnA.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEnA.TabIndex = 412
        Me.DIFtrEnA.UseVisualStyleBackColor = True
        '
        'DIMsk7
        '
        Me.DIMsk7.AutoSize = True
        Me.DIMsk7.Location = New System.Drawing.Point(15, 53)
        Me.DIMsk7.Name = "DIMsk7"
        Me.DIMsk7.Size = New System.Drawing.Size(15, 14)
        Me.DIMsk7.TabIndex = 93
        Me.DIMsk7.UseVisualStyleBackColor = True
        '
        'DIMsk5
        '
        Me.DIMsk5.AutoSize = True
        Me.DIMsk5.Location = New System.Drawing.Point(67, 53)
        Me.DIMsk5.Name = "DIMsk5"
        Me.DIMsk5.Size = New System.Drawing.Size(15, 14)
        Me.DIMsk5.TabIndex = 91
        Me.DIMsk5.UseVisualStyleBackColor = True
        '
        'DIF
        '
        Me.DIF.AutoSize = True
        Me.DIF.Location = New System.Drawing.Point(441, 24)
        Me.DIF.Name = "DIF"
        Me.DIF.Size = New System.Drawing.Size(15, 14)
        Me.DIF.TabIndex = 409
        Me.DIF.UseVisualStyleBackColor = True
        '
        'DIE
        '
        Me.DIE.AutoSize = True
        Me.DIE.Location = New System.Drawing.Point(467, 24)
        Me.DIE.Name = "DIE"
        Me.DIE.Size = New System.Drawing.Size(15, 14)
        Me.DIE.TabIndex = 408
        Me.DIE.UseVisualStyleBackColor = True
        '
        'DID
        '
        Me.DID.AutoSize = True
        Me.DID.Location = New System.Drawing.Point(493, 24)
        Me.DID.Name = "DID"
        Me.DID.Size = New System.Drawing.Size(15, 14)
        Me.DID.TabIndex = 407
        Me.DID.UseVisualStyleBackColor = True
        '
        'DIB
        '
        Me.DIB.AutoSize = True
        Me.DIB.Location = New System.Drawing.Point(545, 24)
        Me.DIB.Name = "DIB"
        Me.DIB.Size = New System.Drawing.Size(15, 14)
        Me.DIB.TabIndex = 405
        Me.DIB.UseVisualStyleBackColor = True
        '
        'DIC
        '
        Me.DIC.AutoSize = True
        Me.DIC.Location = New System.Drawing.Point(519, 24)
        Me.DIC.Name = "DIC"
        Me.DIC.Size = New System.Drawing.Size(15, 14)
        Me.DIC.TabIndex = 406
        Me.DIC.UseVisualStyleBackColor = True
        '
        'DIMsk6
        '
        Me.DIMsk6.AutoSize = True
        Me.DIMsk6.Location = New System.Drawing.Point(41, 53)
        Me.DIMsk6.Name = "DIMsk6"
        Me.DIMsk6.Size = New System.Drawing.Size(15, 14)
        Me.DIMsk6.TabIndex = 92
        Me.DIMsk6.UseVisualStyleBackColor = True
        '
        'DIA
        '
        Me.DIA.AutoSize = True
        Me.DIA.Location = New System.Drawing.Point(571, 24)
        Me.DIA.Name = "DIA"
        Me.DIA.Size = New System.Drawing.Size(15, 14)
        Me.DIA.TabIndex = 404
        Me.DIA.UseVisualStyleBackColor = True
        '
        'DI9
        '
        Me.DI9.AutoSize = True
        Me.DI9.Location = New System.Drawing.Point(597, 24)
        Me.DI9.Name = "DI9"
        Me.DI9.Size = New System.Drawing.Size(15, 14)
        Me.DI9.TabIndex = 403
        Me.DI9.UseVisualStyleBackColor = True
        '
        'DI8
        '
        Me.DI8.AutoSize = True
        Me.DI8.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DI8.Location = New System.Drawing.Point(623, 23)
        Me.DI8.Name = "DI8"
        Me.DI8.Size = New System.Drawing.Size(38, 16)
        Me.DI8.TabIndex = 402
        Me.DI8.Text = "d8"
        Me.DI8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DI8.UseVisualStyleBackColor = True
        '
        'DOGetInitPtnF
        '
        Me.DOGetInitPtnF.AutoSize = True
        Me.DOGetInitPtnF.Location = New System.Drawing.Point(17, 170)
        Me.DOGetInitPtnF.Name = "DOGetInitPtnF"
        Me.DOGetInitPtnF.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtnF.TabIndex = 401
        Me.DOGetInitPtnF.UseVisualStyleBackColor = True
        '
        'DOGetInitPtnE
        '
        Me.DOGetInitPtnE.AutoSize = True
        Me.DOGetInitPtnE.Location = New System.Drawing.Point(43, 170)
        Me.DOGetInitPtnE.Name = "DOGetInitPtnE"
        Me.DOGetInitPtnE.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtnE.TabIndex = 400
        Me.DOGetInitPtnE.UseVisualStyleBackColor = True
        '
        'DOGetInitPtnD
        '
        Me.DOGetInitPtnD.AutoSize = True
        Me.DOGetInitPtnD.Location = New System.Drawing.Point(69, 170)
        Me.DOGetInitPtnD.Name = "DOGetInitPtnD"
        Me.DOGetInitPtnD.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtnD.TabIndex = 399
        Me.DOGetInitPtnD.UseVisualStyleBackColor = True
        '
        'DOGetInitPtnC
        '
        Me.DOGetInitPtnC.AutoSize = True
        Me.DOGetInitPtnC.Location = New System.Drawing.Point(95, 170)
        Me.DOGetInitPtnC.Name = "DOGetInitPtnC"
        Me.DOGetInitPtnC.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtnC.TabIndex = 398
        Me.DOGetInitPtnC.UseVisualStyleBackColor = True
        '
        'DOGetInitPtnB
        '
        Me.DOGetInitPtnB.AutoSize = True
        Me.DOGetInitPtnB.Location = New System.Drawing.Point(121, 170)
        Me.DOGetInitPtnB.Name = "DOGetInitPtnB"
        Me.DOGetInitPtnB.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtnB.TabIndex = 397
        Me.DOGetInitPtnB.UseVisualStyleBackColor = True
        '
        'DOGetInitPtnA
        '
        Me.DOGetInitPtnA.AutoSize = True
        Me.DOGetInitPtnA.Location = New System.Drawing.Point(147, 170)
        Me.DOGetInitPtnA.Name = "DOGetInitPtnA"
        Me.DOGetInitPtnA.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtnA.TabIndex = 396
        Me.DOGetInitPtnA.UseVisualStyleBackColor = True
        '
        'DOGetInitPtn9
        '
        Me.DOGetInitPtn9.AutoSize = True
        Me.DOGetInitPtn9.Location = New System.Drawing.Point(173, 170)
        Me.DOGetInitPtn9.Name = "DOGetInitPtn9"
        Me.DOGetInitPtn9.Size = New System.Drawing.Size(15, 14)
        Me.DOGetInitPtn9.TabIndex = 395
        Me.DOGetInitPtn9.UseVisualStyleBackColor = True
        '
        'DOGetInitPtn8
        '
        Me.DOGetInitPtn8.AutoSize = True
        Me.DOGetInitPtn8.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DOGetInitPtn8.Location = New System.Drawing.Point(199, 169)
        Me.DOGetInitPtn8.Name = "DOGetInitPtn8"
        Me.DOGetInitPtn8.Size = New System.Drawing.Size(38, 16)
        Me.DOGetInitPtn8.TabIndex = 394
        Me.DOGetInitPtn8.Text = "d8"
        Me.DOGetInitPtn8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DOGetInitPtn8.UseVisualStyleBackColor = True
        '
        'DOSetInitPtnF
        '
        Me.DOSetInitPtnF.AutoSize = True
        Me.DOSetInitPtnF.Location = New System.Drawing.Point(17, 121)
        Me.DOSetInitPtnF.Name = "DOSetInitPtnF"
        Me.DOSetInitPtnF.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtnF.TabIndex = 393
        Me.DOSetInitPtnF.UseVisualStyleBackColor = True
        '
        'DOSetInitPtnE
        '
        Me.DOSetInitPtnE.AutoSize = True
        Me.DOSetInitPtnE.Location = New System.Drawing.Point(43, 121)
        Me.DOSetInitPtnE.Name = "DOSetInitPtnE"
        Me.DOSetInitPtnE.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtnE.TabIndex = 392
        Me.DOSetInitPtnE.UseVisualStyleBackColor = True
        '
        'DOSetInitPtnD
        '
        Me.DOSetInitPtnD.AutoSize = True
        Me.DOSetInitPtnD.Location = New System.Drawing.Point(69, 121)
        Me.DOSetInitPtnD.Name = "DOSetInitPtnD"
        Me.DOSetInitPtnD.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtnD.TabIndex = 391
        Me.DOSetInitPtnD.UseVisualStyleBackColor = True
        '
        'DOSetInitPtnC
        '
        Me.DOSetInitPtnC.AutoSize = True
        Me.DOSetInitPtnC.Location = New System.Drawing.Point(95, 121)
        Me.DOSetInitPtnC.Name = "DOSetInitPtnC"
        Me.DOSetInitPtnC.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtnC.TabIndex = 390
        Me.DOSetInitPtnC.UseVisualStyleBackColor = True
        '
        'DOSetInitPtnB
        '
        Me.DOSetInitPtnB.AutoSize = True
        Me.DOSetInitPtnB.Location = New System.Drawing.Point(121, 121)
        Me.DOSetInitPtnB.Name = "DOSetInitPtnB"
        Me.DOSetInitPtnB.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtnB.TabIndex = 389
        Me.DOSetInitPtnB.UseVisualStyleBackColor = True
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
        Me.lbCOSLatchCount.TabIndex = 0
        Me.lbCOSLatchCount.Text = "0"
        '
        'DOSetInitPtnA
        '
        Me.DOSetInitPtnA.AutoSize = True
        Me.DOSetInitPtnA.Location = New System.Drawing.Point(147, 121)
        Me.DOSetInitPtnA.Name = "DOSetInitPtnA"
        Me.DOSetInitPtnA.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtnA.TabIndex = 388
        Me.DOSetInitPtnA.UseVisualStyleBackColor = True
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
        Me.COSLatchData7.Location = New System.Drawing.Point(15, 113)
        Me.COSLatchData7.Name = "COSLatchData7"
        Me.COSLatchData7.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchData7.TabIndex = 102
        Me.COSLatchData7.UseVisualStyleBackColor = True
        '
        'DOSetInitPtn9
        '
        Me.DOSetInitPtn9.AutoSize = True
        Me.DOSetInitPtn9.Location = New System.Drawing.Point(173, 121)
        Me.DOSetInitPtn9.Name = "DOSetInitPtn9"
        Me.DOSetInitPtn9.Size = New System.Drawing.Size(15, 14)
        Me.DOSetInitPtn9.TabIndex = 387
        Me.DOSetInitPtn9.UseVisualStyleBackColor = True
        '
        'COSLatchData6
        '
        Me.COSLatchData6.AutoSize = True
        Me.COSLatchData6.Location = New System.Drawing.Point(41, 113)
        Me.COSLatchData6.Name = "COSLatchData6"
        Me.COSLatchData6.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchData6.TabIndex = 101
        Me.COSLatchData6.UseVisualStyleBackColor = True
        '
        'COSLatchData5
        '
        Me.COSLatchData5.AutoSize = True
        Me.COSLatchData5.Location = New System.Drawing.Point(67, 113)
        Me.COSLatchData5.Name = "COSLatchData5"
        Me.COSLatchData5.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchData5.TabIndex = 100
        Me.COSLatchData5.UseVisualStyleBackColor = True
        '
        'COSLatchData4
        '
        Me.COSLatchData4.AutoSize = True
        Me.COSLatchData4.Location = New System.Drawing.Point(93, 113)
        Me.COSLatchData4.Name = "COSLatchData4"
        Me.COSLatchData4.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchData4.TabIndex = 99
        Me.COSLatchData4.UseVisualStyleBackColor = True
        '
        'DOSetInitPtn8
        '
        Me.DOSetInitPtn8.AutoSize = True
        Me.DOSetInitPtn8.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DOSetInitPtn8.Location = New System.Drawing.Point(199, 120)
        Me.DOSetInitPtn8.Name = "DOSetInitPtn8"
        Me.DOSetInitPtn8.Size = New System.Drawing.Size(38, 16)
        Me.DOSetInitPtn8.TabIndex = 386
        Me.DOSetInitPtn8.Text = "d8"
        Me.DOSetInitPtn8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DOSetInitPtn8.UseVisualStyleBackColor = True
        '
        'DORF
        '
        Me.DORF.AutoSize = True
        Me.DORF.Location = New System.Drawing.Point(17, 73)
        Me.DORF.Name = "DORF"
        Me.DORF.Size = New System.Drawing.Size(15, 14)
        Me.DORF.TabIndex = 385
        Me.DORF.UseVisualStyleBackColor = True
        '
        'DORC
        '
        Me.DORC.AutoSize = True
        Me.DORC.Location = New System.Drawing.Point(95, 73)
        Me.DORC.Name = "DORC"
        Me.DORC.Size = New System.Drawing.Size(15, 14)
        Me.DORC.TabIndex = 382
        Me.DORC.UseVisualStyleBackColor = True
        '
        'DORB
        '
        Me.DORB.AutoSize = True
        Me.DORB.Location = New System.Drawing.Point(121, 73)
        Me.DORB.Name = "DORB"
        Me.DORB.Size = New System.Drawing.Size(15, 14)
        Me.DORB.TabIndex = 381
        Me.DORB.UseVisualStyleBackColor = True
        '
        'COSLatchData3
        '
        Me.COSLatchData3.AutoSize = True
        Me.COSLatchData3.Location = New System.Drawing.Point(119, 113)
        Me.COSLatchData3.Name = "COSLatchData3"
        Me.COSLatchData3.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchData3.TabIndex = 98
        Me.COSLatchData3.UseVisualStyleBackColor = True
        '
        'DORE
        '
        Me.DORE.AutoSize = True
        Me.DORE.Location = New System.Drawing.Point(43, 73)
        Me.DORE.Name = "DORE"
        Me.DORE.Size = New System.Drawing.Size(15, 14)
        Me.DORE.TabIndex = 384
        Me.DORE.UseVisualStyleBackColor = True
        '
        'DORD
        '
        Me.DORD.AutoSize = True
        Me.DORD.Location = New System.Drawing.Point(69, 73)
        Me.DORD.Name = "DORD"
        Me.DORD.Size = New System.Drawing.Size(15, 14)
        Me.DORD.TabIndex = 383
        Me.DORD.UseVisualStyleBackColor = True
        '
        'DIMsk4
        '
        Me.DIMsk4.AutoSize = True
        Me.DIMsk4.Location = New System.Drawing.Point(93, 53)
        Me.DIMsk4.Name = "DIMsk4"
        Me.DIMsk4.Size = New System.Drawing.Size(15, 14)
        Me.DIMsk4.TabIndex = 90
        Me.DIMsk4.UseVisualStyleBackColor = True
        '
        'DORA
        '
        Me.DORA.AutoSize = True
        Me.DORA.Location = New System.Drawing.Point(147, 73)
        Me.DORA.Name = "DORA"
        Me.DORA.Size = New System.Drawing.Size(15, 14)
        Me.DORA.TabIndex = 380
        Me.DORA.UseVisualStyleBackColor = True
        '
        'DOR9
        '
        Me.DOR9.AutoSize = True
        Me.DOR9.Location = New System.Drawing.Point(173, 73)
        Me.DOR9.Name = "DOR9"
        Me.DOR9.Size = New System.Drawing.Size(15, 14)
        Me.DOR9.TabIndex = 379
        Me.DOR9.UseVisualStyleBackColor = True
        '
        'DOR8
        '
        Me.DOR8.AutoSize = True
        Me.DOR8.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DOR8.Location = New System.Drawing.Point(199, 72)
        Me.DOR8.Name = "DOR8"
        Me.DOR8.Size = New System.Drawing.Size(38, 16)
        Me.DOR8.TabIndex = 378
        Me.DOR8.Text = "d8"
        Me.DOR8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DOR8.UseVisualStyleBackColor = True
        '
        'DOWF
        '
        Me.DOWF.AutoSize = True
        Me.DOWF.Location = New System.Drawing.Point(17, 25)
        Me.DOWF.Name = "DOWF"
        Me.DOWF.Size = New System.Drawing.Size(15, 14)
        Me.DOWF.TabIndex = 377
        Me.DOWF.UseVisualStyleBackColor = True
        '
        'DOWE
        '
        Me.DOWE.AutoSize = True
        Me.DOWE.Location = New System.Drawing.Point(43, 25)
        Me.DOWE.Name = "DOWE"
        Me.DOWE.Size = New System.Drawing.Size(15, 14)
        Me.DOWE.TabIndex = 376
        Me.DOWE.UseVisualStyleBackColor = True
        '
        'COSLatchData2
        '
        Me.COSLatchData2.AutoSize = True
        Me.COSLatchData2.Location = New System.Drawing.Point(145, 113)
        Me.COSLatchData2.Name = "COSLatchData2"
        Me.COSLatchData2.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchData2.TabIndex = 97
        Me.COSLatchData2.UseVisualStyleBackColor = True
        '
        'DOWD
        '
        Me.DOWD.AutoSize = True
        Me.DOWD.Location = New System.Drawing.Point(69, 25)
        Me.DOWD.Name = "DOWD"
        Me.DOWD.Size = New System.Drawing.Size(15, 14)
        Me.DOWD.TabIndex = 375
        Me.DOWD.UseVisualStyleBackColor = True
        '
        'DOWB
        '
        Me.DOWB.AutoSize = True
        Me.DOWB.Location = New System.Drawing.Point(121, 25)
        Me.DOWB.Name = "DOWB"
        Me.DOWB.Size = New System.Drawing.Size(15, 14)
        Me.DOWB.TabIndex = 373
        Me.DOWB.UseVisualStyleBackColor = True
        '
        'DOWA
        '
        Me.DOWA.AutoSize = True
        Me.DOWA.Location = New System.Drawing.Point(147, 25)
        Me.DOWA.Name = "DOWA"
        Me.DOWA.Size = New System.Drawing.Size(15, 14)
        Me.DOWA.TabIndex = 372
        Me.DOWA.UseVisualStyleBackColor = True
        '
        'COSLatchData0
        '
        Me.COSLatchData0.AutoSize = True
        Me.COSLatchData0.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COSLatchData0.Location = New System.Drawing.Point(197, 112)
        Me.COSLatchData0.Name = "COSLatchData0"
        Me.COSLatchData0.Size = New System.Drawing.Size(38, 16)
        Me.COSLatchData0.TabIndex = 95
        Me.COSLatchData0.Text = "d0"
        Me.COSLatchData0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.COSLatchData0.UseVisualStyleBackColor = True
        '
        'DOWC
        '
        Me.DOWC.AutoSize = True
        Me.DOWC.Location = New System.Drawing.Point(95, 25)
        Me.DOWC.Name = "DOWC"
        Me.DOWC.Size = New System.Drawing.Size(15, 14)
        Me.DOWC.TabIndex = 374
        Me.DOWC.UseVisualStyleBackColor = True
        '
        'DOW9
        '
        Me.DOW9.AutoSize = True
        Me.DOW9.Location = New System.Drawing.Point(173, 25)
        Me.DOW9.Name = "DOW9"
        Me.DOW9.Size = New System.Drawing.Size(15, 14)
        Me.DOW9.TabIndex = 371
        Me.DOW9.UseVisualStyleBackColor = True
        '
        'DOW8
        '
        Me.DOW8.AutoSize = True
        Me.DOW8.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DOW8.Location = New System.Drawing.Point(199, 24)
        Me.DOW8.Name = "DOW8"
        Me.DOW8.Size = New System.Drawing.Size(38, 16)
        Me.DOW8.TabIndex = 370
        Me.DOW8.Text = "d8"
        Me.DOW8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DOW8.UseVisualStyleBackColor = True
        '
        'label14
        '
        Me.label14.AutoSize = True
        Me.label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label14.Location = New System.Drawing.Point(435, 62)
        Me.label14.Name = "label14"
        Me.label14.Size = New System.Drawing.Size(115, 16)
        Me.label14.TabIndex = 367
        Me.label14.Text = "DI Filter Enable"
        '
        'COSLatchData1
        '
        Me.COSLatchData1.AutoSize = True
        Me.COSLatchData1.Location = New System.Drawing.Point(171, 113)
        Me.COSLatchData1.Name = "COSLatchData1"
        Me.COSLatchData1.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchData1.TabIndex = 96
        Me.COSLatchData1.UseVisualStyleBackColor = True
        '
        'DIFtrEn7
        '
        Me.DIFtrEn7.AutoSize = True
        Me.DIFtrEn7.Location = New System.Drawing.Point(440, 94)
        Me.DIFtrEn7.Name = "DIFtrEn7"
        Me.DIFtrEn7.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEn7.TabIndex = 366
        Me.DIFtrEn7.UseVisualStyleBackColor = True
        '
        'DIFtrEn6
        '
        Me.DIFtrEn6.AutoSize = True
        Me.DIFtrEn6.Location = New System.Drawing.Point(466, 94)
        Me.DIFtrEn6.Name = "DIFtrEn6"
        Me.DIFtrEn6.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEn6.TabIndex = 365
        Me.DIFtrEn6.UseVisualStyleBackColor = True
        '
        'panel1
        '
        Me.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel1.Controls.Add(Me.btnCOSCallback)
        Me.panel1.Controls.Add(Me.label22)
        Me.panel1.Controls.Add(Me.lbCOSLatchCount)
        Me.panel1.Controls.Add(Me.COSLatchDataF)
        Me.panel1.Controls.Add(Me.COSLatchDataE)
        Me.panel1.Controls.Add(Me.COSLatchDataD)
        Me.panel1.Controls.Add(Me.COSLatchDataC)
        Me.panel1.Controls.Add(Me.COSLatchDataB)
        Me.panel1.Controls.Add(Me.COSLatchDataA)
        Me.panel1.Controls.Add(Me.COSLatchData9)
        Me.panel1.Controls.Add(Me.COSLatchData8)
        Me.panel1.Controls.Add(Me.DIMskF)
        Me.panel1.Controls.Add(Me.btnCheckCOS)
        Me.panel1.Controls.Add(Me.DIMskE)
        Me.panel1.Controls.Add(Me.label16)
        Me.panel1.Controls.Add(Me.DIMskD)
        Me.panel1.Controls.Add(Me.COSLatchData7)
        Me.panel1.Controls.Add(Me.DIMskC)
        Me.panel1.Controls.Add(Me.COSLatchData6)
        Me.panel1.Controls.Add(Me.DIMskB)
        Me.panel1.Controls.Add(Me.COSLatchData5)
        Me.panel1.Controls.Add(Me.DIMskA)
        Me.panel1.Controls.Add(Me.COSLatchData4)
        Me.panel1.Controls.Add(Me.DIMsk9)
        Me.panel1.Controls.Add(Me.DIMsk8)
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
        Me.panel1.TabIndex = 300
        '
        'label22
        '
        Me.label22.AutoSize = True
        Me.label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label22.Location = New System.Drawing.Point(239, 19)
        Me.label22.Name = "label22"
        Me.label22.Size = New System.Drawing.Size(82, 16)
        Me.label22.TabIndex = 170
        Me.label22.Text = "COS Count"
        '
        'COSLatchDataF
        '
        Me.COSLatchDataF.AutoSize = True
        Me.COSLatchDataF.Location = New System.Drawing.Point(15, 97)
        Me.COSLatchDataF.Name = "COSLatchDataF"
        Me.COSLatchDataF.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchDataF.TabIndex = 169
        Me.COSLatchDataF.UseVisualStyleBackColor = True
        '
        'COSLatchDataE
        '
        Me.COSLatchDataE.AutoSize = True
        Me.COSLatchDataE.Location = New System.Drawing.Point(41, 97)
        Me.COSLatchDataE.Name = "COSLatchDataE"
        Me.COSLatchDataE.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchDataE.TabIndex = 168
        Me.COSLatchDataE.UseVisualStyleBackColor = True
        '
        'COSLatchDataD
        '
        Me.COSLatchDataD.AutoSize = True
        Me.COSLatchDataD.Location = New System.Drawing.Point(67, 97)
        Me.COSLatchDataD.Name = "COSLatchDataD"
        Me.COSLatchDataD.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchDataD.TabIndex = 167
        Me.COSLatchDataD.UseVisualStyleBackColor = True
        '
        'COSLatchDataC
        '
        Me.COSLatchDataC.AutoSize = True
        Me.COSLatchDataC.Location = New System.Drawing.Point(93, 97)
        Me.COSLatchDataC.Name = "COSLatchDataC"
        Me.COSLatchDataC.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchDataC.TabIndex = 166
        Me.COSLatchDataC.UseVisualStyleBackColor = True
        '
        'COSLatchDataB
        '
        Me.COSLatchDataB.AutoSize = True
        Me.COSLatchDataB.Location = New System.Drawing.Point(119, 97)
        Me.COSLatchDataB.Name = "COSLatchDataB"
        Me.COSLatchDataB.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchDataB.TabIndex = 165
        Me.COSLatchDataB.UseVisualStyleBackColor = True
        '
        'COSLatchDataA
        '
        Me.COSLatchDataA.AutoSize = True
        Me.COSLatchDataA.Location = New System.Drawing.Point(145, 97)
        Me.COSLatchDataA.Name = "COSLatchDataA"
        Me.COSLatchDataA.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchDataA.TabIndex = 164
        Me.COSLatchDataA.UseVisualStyleBackColor = True
        '
        'COSLatchData9
        '
        Me.COSLatchData9.AutoSize = True
        Me.COSLatchData9.Location = New System.Drawing.Point(171, 97)
        Me.COSLatchData9.Name = "COSLatchData9"
        Me.COSLatchData9.Size = New System.Drawing.Size(15, 14)
        Me.COSLatchData9.TabIndex = 163
        Me.COSLatchData9.UseVisualStyleBackColor = True
        '
        'COSLatchData8
        '
        Me.COSLatchData8.AutoSize = True
        Me.COSLatchData8.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COSLatchData8.Location = New System.Drawing.Point(197, 96)
        Me.COSLatchData8.Name = "COSLatchData8"
        Me.COSLatchData8.Size = New System.Drawing.Size(38, 16)
        Me.COSLatchData8.TabIndex = 162
        Me.COSLatchData8.Text = "d8"
        Me.COSLatchData8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.COSLatchData8.UseVisualStyleBackColor = True
        '
        'DIMskF
        '
        Me.DIMskF.AutoSize = True
        Me.DIMskF.Location = New System.Drawing.Point(15, 38)
        Me.DIMskF.Name = "DIMskF"
        Me.DIMskF.Size = New System.Drawing.Size(15, 14)
        Me.DIMskF.TabIndex = 161
        Me.DIMskF.UseVisualStyleBackColor = True
        '
        'DIMskE
        '
        Me.DIMskE.AutoSize = True
        Me.DIMskE.Location = New System.Drawing.Point(41, 38)
        Me.DIMskE.Name = "DIMskE"
        Me.DIMskE.Size = New System.Drawing.Size(15, 14)
        Me.DIMskE.TabIndex = 160
        Me.DIMskE.UseVisualStyleBackColor = True
        '
        'DIMskD
        '
        Me.DIMskD.AutoSize = True
        Me.DIMskD.Location = New System.Drawing.Point(67, 38)
        Me.DIMskD.Name = "DIMskD"
        Me.DIMskD.Size = New System.Drawing.Size(15, 14)
        Me.DIMskD.TabIndex = 159
        Me.DIMskD.UseVisualStyleBackColor = True
        '
        'DIMskC
        '
        Me.DIMskC.AutoSize = True
        Me.DIMskC.Location = New System.Drawing.Point(93, 38)
        Me.DIMskC.Name = "DIMskC"
        Me.DIMskC.Size = New System.Drawing.Size(15, 14)
        Me.DIMskC.TabIndex = 158
        Me.DIMskC.UseVisualStyleBackColor = True
        '
        'DIMskB
        '
        Me.DIMskB.AutoSize = True
        Me.DIMskB.Location = New System.Drawing.Point(119, 38)
        Me.DIMskB.Name = "DIMskB"
        Me.DIMskB.Size = New System.Drawing.Size(15, 14)
        Me.DIMskB.TabIndex = 157
        Me.DIMskB.UseVisualStyleBackColor = True
        '
        'DIMskA
        '
        Me.DIMskA.AutoSize = True
        Me.DIMskA.Location = New System.Drawing.Point(145, 38)
        Me.DIMskA.Name = "DIMskA"
        Me.DIMskA.Size = New System.Drawing.Size(15, 14)
        Me.DIMskA.TabIndex = 156
        Me.DIMskA.UseVisualStyleBackColor = True
        '
        'DIMsk9
        '
        Me.DIMsk9.AutoSize = True
        Me.DIMsk9.Location = New System.Drawing.Point(171, 38)
        Me.DIMsk9.Name = "DIMsk9"
        Me.DIMsk9.Size = New System.Drawing.Size(15, 14)
        Me.DIMsk9.TabIndex = 155
        Me.DIMsk9.UseVisualStyleBackColor = True
        '
        'DIMsk8
        '
        Me.DIMsk8.AutoSize = True
        Me.DIMsk8.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DIMsk8.Location = New System.Drawing.Point(197, 37)
        Me.DIMsk8.Name = "DIMsk8"
        Me.DIMsk8.Size = New System.Drawing.Size(38, 16)
        Me.DIMsk8.TabIndex = 154
        Me.DIMsk8.Text = "d8"
        Me.DIMsk8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DIMsk8.UseVisualStyleBackColor = True
        '
        'DIMsk3
        '
        Me.DIMsk3.AutoSize = True
        Me.DIMsk3.Location = New System.Drawing.Point(119, 53)
        Me.DIMsk3.Name = "DIMsk3"
        Me.DIMsk3.Size = New System.Drawing.Size(15, 14)
        Me.DIMsk3.TabIndex = 89
        Me.DIMsk3.UseVisualStyleBackColor = True
        '
        'DIMsk2
        '
        Me.DIMsk2.AutoSize = True
        Me.DIMsk2.Location = New System.Drawing.Point(145, 53)
        Me.DIMsk2.Name = "DIMsk2"
        Me.DIMsk2.Size = New System.Drawing.Size(15, 14)
        Me.DIMsk2.TabIndex = 88
        Me.DIMsk2.UseVisualStyleBackColor = True
        '
        'DIMsk1
        '
        Me.DIMsk1.AutoSize = True
        Me.DIMsk1.Location = New System.Drawing.Point(171, 53)
        Me.DIMsk1.Name = "DIMsk1"
        Me.DIMsk1.Size = New System.Drawing.Size(15, 14)
        Me.DIMsk1.TabIndex = 87
        Me.DIMsk1.UseVisualStyleBackColor = True
        '
        'DIMsk0
        '
        Me.DIMsk0.AutoSize = True
        Me.DIMsk0.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DIMsk0.Location = New System.Drawing.Point(197, 52)
        Me.DIMsk0.Name = "DIMsk0"
        Me.DIMsk0.Size = New System.Drawing.Size(38, 16)
        Me.DIMsk0.TabIndex = 86
        Me.DIMsk0.Text = "d0"
        Me.DIMsk0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DIMsk0.UseVisualStyleBackColor = True
        '
        'btnDISetFilterEn
        '
        Me.btnDISetFilterEn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDISetFilterEn.Location = New System.Drawing.Point(667, 81)
        Me.btnDISetFilterEn.Name = "btnDISetFilterEn"
        Me.btnDISetFilterEn.Size = New System.Drawing.Size(80, 23)
        Me.btnDISetFilterEn.TabIndex = 368
        Me.btnDISetFilterEn.Text = "Set"
        Me.btnDISetFilterEn.UseVisualStyleBackColor = True
        '
        'DIFtrEn5
        '
        Me.DIFtrEn5.AutoSize = True
        Me.DIFtrEn5.Location = New System.Drawing.Point(492, 94)
        Me.DIFtrEn5.Name = "DIFtrEn5"
        Me.DIFtrEn5.Size = New System.Drawing.Size(15, 14)
        Me.DIFtrEn5.TabIndex = 364
        Me.DIFtrEn5.UseVisualStyleBackColor = True
        '
        'tmCOS
        '
        '
        'DOW0
        '
        Me.DOW0.AutoSize = True
        Me.DOW0.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DOW0.Location = New System.Drawing.Point(199, 39)
        Me.DOW0.Name = "DOW0"
        Me.DOW0.Size = New System.Drawing.Size(38, 16)
        Me.DOW0.TabIndex = 286
        Me.DOW0.Text = "d0"
        Me.DOW0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DOW0.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(39, 541)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(74, 15)
        Me.Label19.TabIndex = 418
        Me.Label19.Text = "    1 ~ 65535"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(248, 541)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(74, 15)
        Me.Label20.TabIndex = 419
        Me.Label20.Text = "    1 ~ 65535"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(656, 168)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(74, 15)
        Me.Label21.TabIndex = 420
        Me.Label21.Text = "    1 ~ 65535"
        '
        'btnCOSCallback
        '
        Me.btnCOSCallback.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCOSCallback.Location = New System.Drawing.Point(242, 59)
        Me.btnCOSCallback.Name = "btnCOSCallback"
        Me.btnCOSCallback.Size = New System.Drawing.Size(149, 31)
        Me.btnCOSCallback.TabIndex = 173
        Me.btnCOSCallback.Text = "Check COS w/ Callback"
        Me.btnCOSCallback.UseVisualStyleBackColor = True
        '
        'MainDlg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(853, 580)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.DIFtrEnF)
        Me.Controls.Add(Me.DIFtrEn4)
        Me.Controls.Add(Me.DIFtrEn3)
        Me.Controls.Add(Me.DIFtrEn2)
        Me.Controls.Add(Me.DIFtrEn1)
        Me.Controls.Add(Me.DIFtrEn0)
        Me.Controls.Add(Me.label12)
        Me.Controls.Add(Me.label13)
        Me.Controls.Add(Me.btnDIMinPW)
        Me.Controls.Add(Me.tbDIMinPW)
        Me.Controls.Add(Me.btnDIReadLine)
        Me.Controls.Add(Me.btnDIReadPort)
        Me.Controls.Add(Me.label11)
        Me.Controls.Add(Me.DI7)
        Me.Controls.Add(Me.DI6)
        Me.Controls.Add(Me.DI5)
        Me.Controls.Add(Me.DI4)
        Me.Controls.Add(Me.DI3)
        Me.Controls.Add(Me.btnDOGetInitPtn)
        Me.Controls.Add(Me.btnDOSetInitPtn)
        Me.Controls.Add(Me.label9)
        Me.Controls.Add(Me.DI2)
        Me.Controls.Add(Me.DI1)
        Me.Controls.Add(Me.DI0)
        Me.Controls.Add(Me.DOGetInitPtn7)
        Me.Controls.Add(Me.DOGetInitPtn6)
        Me.Controls.Add(Me.DOGetInitPtn5)
        Me.Controls.Add(Me.DOGetInitPtn4)
        Me.Controls.Add(Me.DOGetInitPtn3)
        Me.Controls.Add(Me.DOGetInitPtn2)
        Me.Controls.Add(Me.DOGetInitPtn1)
        Me.Controls.Add(Me.DOGetInitPtn0)
        Me.Controls.Add(Me.label10)
        Me.Controls.Add(Me.DOSetInitPtn7)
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
        Me.Controls.Add(Me.DOR7)
        Me.Controls.Add(Me.DOR6)
        Me.Controls.Add(Me.DOR5)
        Me.Controls.Add(Me.DOR4)
        Me.Controls.Add(Me.DOR3)
        Me.Controls.Add(Me.DOR2)
        Me.Controls.Add(Me.DOR1)
        Me.Controls.Add(Me.DOR0)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.DOW7)
        Me.Controls.Add(Me.DOW6)
        Me.Controls.Add(Me.DOW5)
        Me.Controls.Add(Me.DOW4)
        Me.Controls.Add(Me.DOW2)
        Me.Controls.Add(Me.DOW3)
        Me.Controls.Add(Me.DOW1)
        Me.Controls.Add(Me.DIFtrEnE)
        Me.Controls.Add(Me.DIFtrEnD)
        Me.Controls.Add(Me.DIFtrEnC)
        Me.Controls.Add(Me.DIFtrEnB)
        Me.Controls.Add(Me.DIFtrEn8)
        Me.Controls.Add(Me.DIFtrEn9)
        Me.Controls.Add(Me.DIFtrEnA)
        Me.Controls.Add(Me.DIF)
        Me.Controls.Add(Me.DIE)
        Me.Controls.Add(Me.DID)
        Me.Controls.Add(Me.DIB)
        Me.Controls.Add(Me.DIC)
        Me.Controls.Add(Me.DIA)
        Me.Controls.Add(Me.DI9)
        Me.Controls.Add(Me.DI8)
        Me.Controls.Add(Me.DOGetInitPtnF)
        Me.Controls.Add(Me.DOGetInitPtnE)
        Me.Controls.Add(Me.DOGetInitPtnD)
        Me.Controls.Add(Me.DOGetInitPtnC)
        Me.Controls.Add(Me.DOGetInitPtnB)
        Me.Controls.Add(Me.DOGetInitPtnA)
        Me.Controls.Add(Me.DOGetInitPtn9)
        Me.Controls.Add(Me.DOGetInitPtn8)
        Me.Controls.Add(Me.DOSetInitPtnF)
        Me.Controls.Add(Me.DOSetInitPtnE)
        Me.Controls.Add(Me.DOSetInitPtnD)
        Me.Controls.Add(Me.DOSetInitPtnC)
        Me.Controls.Add(Me.DOSetInitPtnB)
        Me.Controls.Add(Me.DOSetInitPtnA)
        Me.Controls.Add(Me.DOSetInitPtn9)
        Me.Controls.Add(Me.DOSetInitPtn8)
        Me.Controls.Add(Me.DORF)
        Me.Controls.Add(Me.DORC)
        Me.Controls.Add(Me.DORB)
        Me.Controls.Add(Me.DORE)
        Me.Controls.Add(Me.DORD)
        Me.Controls.Add(Me.DORA)
        Me.Controls.Add(Me.DOR9)
        Me.Controls.Add(Me.DOR8)
        Me.Controls.Add(Me.DOWF)
        Me.Controls.Add(Me.DOWE)
        Me.Controls.Add(Me.DOWD)
        Me.Controls.Add(Me.DOWB)
        Me.Controls.Add(Me.DOWA)
        Me.Controls.Add(Me.DOWC)
        Me.Controls.Add(Me.DOW9)
        Me.Controls.Add(Me.DOW8)
        Me.Controls.Add(Me.label14)
        Me.Controls.Add(Me.DIFtrEn7)
        Me.Controls.Add(Me.DIFtrEn6)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.btnDISetFilterEn)
        Me.Controls.Add(Me.DIFtrEn5)
        Me.Controls.Add(Me.DOW0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MainDlg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FENVEVIA U7230"
        Me.groupBox4.ResumeLayout(False)
        Me.groupBox4.PerformLayout()
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox3.PerformLayout()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
