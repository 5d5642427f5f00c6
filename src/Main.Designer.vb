Partial Class Main
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.bntOpenCOMPort = New System.Windows.Forms.Button()
        Me.lbNumComPort = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.exitPRO = New System.Windows.Forms.ToolStripButton()
        Me.AboutPRO = New System.Windows.Forms.ToolStripButton()
        Me.setWindConf = New System.Windows.Forms.ToolStripButton()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.tpConfSys = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.l_example_telcall1 = New System.Windows.Forms.Label()
        Me.l_example_telcall = New System.Windows.Forms.Label()
        Me.tableTel_GrpEvents = New System.Windows.Forms.DataGridView()
        Me.commentTypeRing = New System.Windows.Forms.Label()
        Me.comntValueGroupRing = New System.Windows.Forms.Label()
        Me.panelChangeTelCall = New System.Windows.Forms.Panel()
        Me.btnDelAllTelDev = New System.Windows.Forms.Button()
        Me.btnOkTelDev = New System.Windows.Forms.Button()
        Me.btnCancelTelDev = New System.Windows.Forms.Button()
        Me.btnChgTelDev = New System.Windows.Forms.Button()
        Me.btnDelTelDev = New System.Windows.Forms.Button()
        Me.panelMoveTelCall = New System.Windows.Forms.Panel()
        Me.moveRecTelCall = New System.Windows.Forms.Button()
        Me.cancelMoveRecTelCall = New System.Windows.Forms.Button()
        Me.okMoveRecTelCall = New System.Windows.Forms.Button()
        Me.downRecTel = New System.Windows.Forms.Button()
        Me.upRecTel = New System.Windows.Forms.Button()
        Me.lbMainParamDev = New System.Windows.Forms.Label()
        Me.panelAddParam = New System.Windows.Forms.Panel()
        Me.l_addParams = New System.Windows.Forms.Label()
        Me.defaultExtraParmDev = New System.Windows.Forms.Button()
        Me.okExtraParmDev = New System.Windows.Forms.Button()
        Me.cancelExtraParmDev = New System.Windows.Forms.Button()
        Me.chgExtraParmDev = New System.Windows.Forms.Button()
        Me.panelCtrlEnabled = New System.Windows.Forms.Panel()
        Me.nud_NimDev = New System.Windows.Forms.NumericUpDown()
        Me.l_numDev = New System.Windows.Forms.Label()
        Me.grbCtrlEnabled2 = New System.Windows.Forms.GroupBox()
        Me.lbSendPult = New System.Windows.Forms.Label()
        Me.l_tel1pult = New System.Windows.Forms.Label()
        Me.l_tel2pult = New System.Windows.Forms.Label()
        Me.telForPult2 = New System.Windows.Forms.TextBox()
        Me.telForPult1 = New System.Windows.Forms.TextBox()
        Me.isVetta50GSM = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbUSSD = New System.Windows.Forms.Label()
        Me.uSSD = New System.Windows.Forms.TextBox()
        Me.lbYesInputRing = New System.Windows.Forms.Label()
        Me.lbRepeatRings = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbRepeatPassword = New System.Windows.Forms.Label()
        Me.lbPassword = New System.Windows.Forms.Label()
        Me.valueRepeatPasswd = New System.Windows.Forms.MaskedTextBox()
        Me.valuePassword = New System.Windows.Forms.MaskedTextBox()
        Me.yesInputRing = New System.Windows.Forms.CheckBox()
        Me.valueRepeatRings = New System.Windows.Forms.ListBox()
        Me.ContextMenuStripForRichEditMy = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.КопироватьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnRecording = New System.Windows.Forms.Button()
        Me.btnReading = New System.Windows.Forms.Button()
        Me.tpJrnEvnt = New System.Windows.Forms.TabPage()
        Me.btnSaveJrnEvnt = New System.Windows.Forms.Button()
        Me.chbAutoShow = New System.Windows.Forms.CheckBox()
        Me.winJournEvent = New System.Windows.Forms.RichTextBox()
        Me.btnRefreshJrnEvnt = New System.Windows.Forms.Button()
        Me.MainTabPage = New System.Windows.Forms.TabPage()
        Me.pictBoxVetta50 = New System.Windows.Forms.PictureBox()
        Me.tabControl = New System.Windows.Forms.TabControl()
        Me.termLim = New System.Windows.Forms.TabPage()
        Me.gbrZoneThermostabilization = New System.Windows.Forms.GroupBox()
        Me.isThermostabilisation = New System.Windows.Forms.CheckBox()
        Me.gbPeggingZoneTemprCtrl = New System.Windows.Forms.Panel()
        Me.plChoiceHeatingCooling1 = New System.Windows.Forms.Panel()
        Me.thermostabilizationValue1 = New System.Windows.Forms.TextBox()
        Me.tbZoneThermostabilization = New System.Windows.Forms.TrackBar()
        Me.temprDown1 = New System.Windows.Forms.Button()
        Me.rbPeggingZone2 = New System.Windows.Forms.RadioButton()
        Me.temprUp1 = New System.Windows.Forms.Button()
        Me.rbPeggingZone3 = New System.Windows.Forms.RadioButton()
        Me.rbPeggingZone1 = New System.Windows.Forms.RadioButton()
        Me.lbZoneTempCtrl = New System.Windows.Forms.Label()
        Me.btnDefault = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.gbZonaTemprCtrl = New System.Windows.Forms.GroupBox()
        Me.isThermosensor3 = New System.Windows.Forms.CheckBox()
        Me.isThermosensor2 = New System.Windows.Forms.CheckBox()
        Me.isThermosensor1 = New System.Windows.Forms.CheckBox()
        Me.gbThermosensor2 = New System.Windows.Forms.GroupBox()
        Me.plForZoneTCtrl2 = New System.Windows.Forms.Panel()
        Me.l_max2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.limMinTemp2 = New System.Windows.Forms.TextBox()
        Me.l_min2 = New System.Windows.Forms.Label()
        Me.limMaxTemp2 = New System.Windows.Forms.TextBox()
        Me.tbZone2TmprCtrlMax = New System.Windows.Forms.TrackBar()
        Me.tbZone2TmprCtrlMin = New System.Windows.Forms.TrackBar()
        Me.gbThermosensor3 = New System.Windows.Forms.GroupBox()
        Me.plForZoneTCtrl3 = New System.Windows.Forms.Panel()
        Me.l_max3 = New System.Windows.Forms.Label()
        Me.limMaxTemp3 = New System.Windows.Forms.TextBox()
        Me.l_min3 = New System.Windows.Forms.Label()
        Me.limMinTemp3 = New System.Windows.Forms.TextBox()
        Me.tbZone3TmprCtrlMax = New System.Windows.Forms.TrackBar()
        Me.tbZone3TmprCtrlMin = New System.Windows.Forms.TrackBar()
        Me.gbThermosensor1 = New System.Windows.Forms.GroupBox()
        Me.plForZoneTCtrl1 = New System.Windows.Forms.Panel()
        Me.lbMax = New System.Windows.Forms.Label()
        Me.lbMin = New System.Windows.Forms.Label()
        Me.tbZone1TmprCtrlMax = New System.Windows.Forms.TrackBar()
        Me.limMaxTemp1 = New System.Windows.Forms.TextBox()
        Me.tbZone1TmprCtrlMin = New System.Windows.Forms.TrackBar()
        Me.limMinTemp1 = New System.Windows.Forms.TextBox()
        Me.btnChange = New System.Windows.Forms.Button()
        Me.tcTime = New System.Windows.Forms.TabPage()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.okSMSTEXT = New System.Windows.Forms.Button()
        Me.lbTextSMS = New System.Windows.Forms.Label()
        Me.newTextSMS = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.numZoneSelect = New System.Windows.Forms.NumericUpDown()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblbCurrentTime = New System.Windows.Forms.Label()
        Me.lbCurrentTime = New System.Windows.Forms.Label()
        Me.lbTimeDevice = New System.Windows.Forms.Label()
        Me.setTimeDevice = New System.Windows.Forms.Button()
        Me.tcParamZon = New System.Windows.Forms.TabPage()
        Me.wndSAVEtxt = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStripForConfig = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.codeTelCall = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.number = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.numberTel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Group1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Group2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Group3 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Group4 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Group5 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Group6 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Group7 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Group8 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ProlongationTelCall = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.numZone = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.abonent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.onPult = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ToolStrip1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.tpConfSys.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.tableTel_GrpEvents, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelChangeTelCall.SuspendLayout()
        Me.panelMoveTelCall.SuspendLayout()
        Me.panelAddParam.SuspendLayout()
        Me.panelCtrlEnabled.SuspendLayout()
        CType(Me.nud_NimDev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbCtrlEnabled2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ContextMenuStripForRichEditMy.SuspendLayout()
        Me.tpJrnEvnt.SuspendLayout()
        Me.MainTabPage.SuspendLayout()
        CType(Me.pictBoxVetta50, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControl.SuspendLayout()
        Me.termLim.SuspendLayout()
        Me.gbrZoneThermostabilization.SuspendLayout()
        Me.gbPeggingZoneTemprCtrl.SuspendLayout()
        Me.plChoiceHeatingCooling1.SuspendLayout()
        CType(Me.tbZoneThermostabilization, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbZonaTemprCtrl.SuspendLayout()
        Me.gbThermosensor2.SuspendLayout()
        Me.plForZoneTCtrl2.SuspendLayout()
        CType(Me.tbZone2TmprCtrlMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbZone2TmprCtrlMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbThermosensor3.SuspendLayout()
        Me.plForZoneTCtrl3.SuspendLayout()
        CType(Me.tbZone3TmprCtrlMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbZone3TmprCtrlMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbThermosensor1.SuspendLayout()
        Me.plForZoneTCtrl1.SuspendLayout()
        CType(Me.tbZone1TmprCtrlMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbZone1TmprCtrlMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcTime.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.numZoneSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.tcParamZon.SuspendLayout()
        Me.ContextMenuStripForConfig.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'bntOpenCOMPort
        '
        Me.bntOpenCOMPort.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bntOpenCOMPort.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bntOpenCOMPort.Location = New System.Drawing.Point(1806, 265)
        Me.bntOpenCOMPort.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.bntOpenCOMPort.Name = "bntOpenCOMPort"
        Me.bntOpenCOMPort.Size = New System.Drawing.Size(146, 58)
        Me.bntOpenCOMPort.TabIndex = 3
        Me.bntOpenCOMPort.Text = "Подключиться"
        Me.bntOpenCOMPort.UseVisualStyleBackColor = True
        Me.bntOpenCOMPort.Visible = False
        '
        'lbNumComPort
        '
        Me.lbNumComPort.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbNumComPort.AutoSize = True
        Me.lbNumComPort.Location = New System.Drawing.Point(1801, 132)
        Me.lbNumComPort.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbNumComPort.Name = "lbNumComPort"
        Me.lbNumComPort.Size = New System.Drawing.Size(149, 20)
        Me.lbNumComPort.TabIndex = 4
        Me.lbNumComPort.Text = "Номер СОМ-порта"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.exitPRO, Me.AboutPRO, Me.setWindConf})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(1212, 25)
        Me.ToolStrip1.TabIndex = 7
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'exitPRO
        '
        Me.exitPRO.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.exitPRO.Image = CType(resources.GetObject("exitPRO.Image"), System.Drawing.Image)
        Me.exitPRO.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.exitPRO.Name = "exitPRO"
        Me.exitPRO.Size = New System.Drawing.Size(23, 22)
        Me.exitPRO.Text = "ToolStripButton1"
        Me.exitPRO.ToolTipText = "Выход"
        '
        'AboutPRO
        '
        Me.AboutPRO.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AboutPRO.Image = CType(resources.GetObject("AboutPRO.Image"), System.Drawing.Image)
        Me.AboutPRO.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AboutPRO.Name = "AboutPRO"
        Me.AboutPRO.Size = New System.Drawing.Size(23, 22)
        Me.AboutPRO.Text = "ToolStripButton4"
        Me.AboutPRO.ToolTipText = "О программе"
        '
        'setWindConf
        '
        Me.setWindConf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.setWindConf.Image = CType(resources.GetObject("setWindConf.Image"), System.Drawing.Image)
        Me.setWindConf.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.setWindConf.Name = "setWindConf"
        Me.setWindConf.Size = New System.Drawing.Size(23, 22)
        Me.setWindConf.Text = "setWindConf"
        Me.setWindConf.ToolTipText = "Установка окна конфигурации"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1101, 544)
        Me.TabPage1.TabIndex = 5
        Me.TabPage1.Text = "Главная"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 25.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(397, 311)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(366, 39)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "сервисная программа"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 32.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(415, 248)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(274, 51)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Вектор GSM"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(365, 183)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(435, 46)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Станция мониторинга"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Controls.Add(Me.NumericUpDown1)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.CheckBox1)
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Controls.Add(Me.RichTextBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1101, 544)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Журнал"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(988, 238)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(97, 38)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Сохранить в файл"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDown1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumericUpDown1.Enabled = False
        Me.NumericUpDown1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(988, 33)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {820, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.MinimumSize = New System.Drawing.Size(97, 0)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(97, 29)
        Me.NumericUpDown1.TabIndex = 6
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(993, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Число событий"
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(996, 150)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(72, 17)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = "Весь ЖС"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(988, 94)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(97, 38)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Получить ЖС"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextBox1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(21, 17)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(957, 506)
        Me.RichTextBox1.TabIndex = 1
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.WordWrap = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button4)
        Me.TabPage3.Controls.Add(Me.Button5)
        Me.TabPage3.Controls.Add(Me.RichTextBox3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1101, 544)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "Конфигурация системы"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Location = New System.Drawing.Point(994, 238)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(97, 38)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "Сохранить в файл"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.Location = New System.Drawing.Point(994, 33)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(97, 38)
        Me.Button5.TabIndex = 1
        Me.Button5.Text = "Получить"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'RichTextBox3
        '
        Me.RichTextBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox3.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RichTextBox3.Location = New System.Drawing.Point(21, 17)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.ReadOnly = True
        Me.RichTextBox3.Size = New System.Drawing.Size(963, 507)
        Me.RichTextBox3.TabIndex = 0
        Me.RichTextBox3.Text = ""
        Me.RichTextBox3.WordWrap = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.CheckBox2)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.Button6)
        Me.TabPage4.Controls.Add(Me.DateTimePicker1)
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Controls.Add(Me.Button7)
        Me.TabPage4.Controls.Add(Me.Button8)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1101, 544)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "Время"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(96, 254)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(204, 17)
        Me.CheckBox2.TabIndex = 8
        Me.CheckBox2.Text = "Обновлять время после установки"
        Me.CheckBox2.UseVisualStyleBackColor = True
        Me.CheckBox2.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.Location = New System.Drawing.Point(248, 40)
        Me.Label6.MinimumSize = New System.Drawing.Size(190, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(190, 38)
        Me.Label6.TabIndex = 7
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(96, 40)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(97, 38)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = "Задать время (текущее)"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "HH:mm:ss     dd.MM.yy"
        Me.DateTimePicker1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(248, 102)
        Me.DateTimePicker1.Margin = New System.Windows.Forms.Padding(5)
        Me.DateTimePicker1.MinimumSize = New System.Drawing.Size(4, 38)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(188, 38)
        Me.DateTimePicker1.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label7.Location = New System.Drawing.Point(248, 166)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.MinimumSize = New System.Drawing.Size(190, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(190, 38)
        Me.Label7.TabIndex = 3
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(96, 102)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(97, 38)
        Me.Button7.TabIndex = 2
        Me.Button7.Text = "Задать время прибора"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(96, 166)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(97, 38)
        Me.Button8.TabIndex = 1
        Me.Button8.Text = "Текущее время прибора"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Button9)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1101, 544)
        Me.TabPage5.TabIndex = 3
        Me.TabPage5.Text = "Версия"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(96, 40)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(97, 38)
        Me.Button9.TabIndex = 3
        Me.Button9.Text = "Версия прибора"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.RichTextBox4)
        Me.TabPage6.Controls.Add(Me.Button10)
        Me.TabPage6.Controls.Add(Me.Button11)
        Me.TabPage6.Controls.Add(Me.Button12)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(1101, 544)
        Me.TabPage6.TabIndex = 4
        Me.TabPage6.Text = "Монитор"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'RichTextBox4
        '
        Me.RichTextBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox4.CausesValidation = False
        Me.RichTextBox4.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RichTextBox4.Location = New System.Drawing.Point(16, 19)
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.ReadOnly = True
        Me.RichTextBox4.Size = New System.Drawing.Size(957, 506)
        Me.RichTextBox4.TabIndex = 9
        Me.RichTextBox4.Text = ""
        Me.RichTextBox4.WordWrap = False
        '
        'Button10
        '
        Me.Button10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button10.Location = New System.Drawing.Point(988, 238)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(97, 38)
        Me.Button10.TabIndex = 13
        Me.Button10.Text = "Сохранить в файл"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button11.Location = New System.Drawing.Point(988, 297)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(97, 38)
        Me.Button11.TabIndex = 12
        Me.Button11.Text = "Очистить окно"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button12.Location = New System.Drawing.Point(988, 33)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(97, 38)
        Me.Button12.TabIndex = 10
        Me.Button12.Text = "Включить мониторинг"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'tpConfSys
        '
        Me.tpConfSys.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tpConfSys.Controls.Add(Me.SplitContainer1)
        Me.tpConfSys.Location = New System.Drawing.Point(4, 25)
        Me.tpConfSys.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpConfSys.Name = "tpConfSys"
        Me.tpConfSys.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpConfSys.Size = New System.Drawing.Size(1062, 571)
        Me.tpConfSys.TabIndex = 1
        Me.tpConfSys.Text = "Параметры"
        Me.tpConfSys.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Location = New System.Drawing.Point(4, 3)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.SplitContainer1.Panel1.Controls.Add(Me.l_example_telcall1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.l_example_telcall)
        Me.SplitContainer1.Panel1.Controls.Add(Me.tableTel_GrpEvents)
        Me.SplitContainer1.Panel1.Controls.Add(Me.commentTypeRing)
        Me.SplitContainer1.Panel1.Controls.Add(Me.comntValueGroupRing)
        Me.SplitContainer1.Panel1.Controls.Add(Me.panelChangeTelCall)
        Me.SplitContainer1.Panel1.Controls.Add(Me.panelMoveTelCall)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lbMainParamDev)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.SplitContainer1.Panel2.Controls.Add(Me.panelAddParam)
        Me.SplitContainer1.Size = New System.Drawing.Size(1646, 748)
        Me.SplitContainer1.SplitterDistance = 652
        Me.SplitContainer1.SplitterWidth = 6
        Me.SplitContainer1.TabIndex = 133
        '
        'l_example_telcall1
        '
        Me.l_example_telcall1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.l_example_telcall1.AutoSize = True
        Me.l_example_telcall1.Location = New System.Drawing.Point(8, 374)
        Me.l_example_telcall1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.l_example_telcall1.Name = "l_example_telcall1"
        Me.l_example_telcall1.Size = New System.Drawing.Size(437, 16)
        Me.l_example_telcall1.TabIndex = 147
        Me.l_example_telcall1.Text = "Номер сотового телефона вводится с префиксом. Для России: +7;"
        '
        'l_example_telcall
        '
        Me.l_example_telcall.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.l_example_telcall.AutoSize = True
        Me.l_example_telcall.Location = New System.Drawing.Point(7, 394)
        Me.l_example_telcall.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.l_example_telcall.Name = "l_example_telcall"
        Me.l_example_telcall.Size = New System.Drawing.Size(372, 16)
        Me.l_example_telcall.TabIndex = 146
        Me.l_example_telcall.Text = "Например: +7912-345-6789. Разделители в номере: "" "", ""-""."
        '
        'tableTel_GrpEvents
        '
        Me.tableTel_GrpEvents.AllowUserToAddRows = False
        Me.tableTel_GrpEvents.AllowUserToOrderColumns = True
        Me.tableTel_GrpEvents.AllowUserToResizeRows = False
        Me.tableTel_GrpEvents.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tableTel_GrpEvents.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.tableTel_GrpEvents.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.tableTel_GrpEvents.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tableTel_GrpEvents.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.tableTel_GrpEvents.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tableTel_GrpEvents.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.codeTelCall, Me.number, Me.numberTel, Me.Group1, Me.Group2, Me.Group3, Me.Group4, Me.Group5, Me.Group6, Me.Group7, Me.Group8, Me.ProlongationTelCall, Me.numZone, Me.abonent, Me.onPult})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tableTel_GrpEvents.DefaultCellStyle = DataGridViewCellStyle5
        Me.tableTel_GrpEvents.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.tableTel_GrpEvents.GridColor = System.Drawing.Color.DarkKhaki
        Me.tableTel_GrpEvents.Location = New System.Drawing.Point(4, 33)
        Me.tableTel_GrpEvents.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tableTel_GrpEvents.MultiSelect = False
        Me.tableTel_GrpEvents.Name = "tableTel_GrpEvents"
        Me.tableTel_GrpEvents.ReadOnly = True
        Me.tableTel_GrpEvents.RowHeadersVisible = False
        Me.tableTel_GrpEvents.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Bisque
        Me.tableTel_GrpEvents.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.tableTel_GrpEvents.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tableTel_GrpEvents.Size = New System.Drawing.Size(642, 295)
        Me.tableTel_GrpEvents.TabIndex = 142
        '
        'commentTypeRing
        '
        Me.commentTypeRing.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.commentTypeRing.AutoSize = True
        Me.commentTypeRing.Location = New System.Drawing.Point(9, 337)
        Me.commentTypeRing.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.commentTypeRing.Name = "commentTypeRing"
        Me.commentTypeRing.Size = New System.Drawing.Size(637, 16)
        Me.commentTypeRing.TabIndex = 145
        Me.commentTypeRing.Text = "S - SMS;   V - Речевое сообщение;   W - SMS и Речевое сообщение; "" - "" - сообщен" & _
    "ия не передаются"
        '
        'comntValueGroupRing
        '
        Me.comntValueGroupRing.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.comntValueGroupRing.AutoSize = True
        Me.comntValueGroupRing.Location = New System.Drawing.Point(9, 355)
        Me.comntValueGroupRing.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.comntValueGroupRing.Name = "comntValueGroupRing"
        Me.comntValueGroupRing.Size = New System.Drawing.Size(459, 16)
        Me.comntValueGroupRing.TabIndex = 144
        Me.comntValueGroupRing.Text = "События групп { Гр.1, Гр.2 ... Гр.8 } смотри во всплывающих подсказках"
        '
        'panelChangeTelCall
        '
        Me.panelChangeTelCall.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelChangeTelCall.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelChangeTelCall.Controls.Add(Me.btnDelAllTelDev)
        Me.panelChangeTelCall.Controls.Add(Me.btnOkTelDev)
        Me.panelChangeTelCall.Controls.Add(Me.btnCancelTelDev)
        Me.panelChangeTelCall.Controls.Add(Me.btnChgTelDev)
        Me.panelChangeTelCall.Controls.Add(Me.btnDelTelDev)
        Me.panelChangeTelCall.Location = New System.Drawing.Point(12, 494)
        Me.panelChangeTelCall.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.panelChangeTelCall.Name = "panelChangeTelCall"
        Me.panelChangeTelCall.Size = New System.Drawing.Size(616, 65)
        Me.panelChangeTelCall.TabIndex = 140
        '
        'btnDelAllTelDev
        '
        Me.btnDelAllTelDev.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelAllTelDev.Location = New System.Drawing.Point(408, 5)
        Me.btnDelAllTelDev.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDelAllTelDev.Name = "btnDelAllTelDev"
        Me.btnDelAllTelDev.Size = New System.Drawing.Size(97, 55)
        Me.btnDelAllTelDev.TabIndex = 105
        Me.btnDelAllTelDev.Text = "Удалить все телефоны"
        Me.btnDelAllTelDev.UseVisualStyleBackColor = True
        '
        'btnOkTelDev
        '
        Me.btnOkTelDev.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOkTelDev.Enabled = False
        Me.btnOkTelDev.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnOkTelDev.Location = New System.Drawing.Point(215, 3)
        Me.btnOkTelDev.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOkTelDev.Name = "btnOkTelDev"
        Me.btnOkTelDev.Size = New System.Drawing.Size(97, 55)
        Me.btnOkTelDev.TabIndex = 100
        Me.btnOkTelDev.Text = "Применить"
        Me.btnOkTelDev.UseVisualStyleBackColor = True
        '
        'btnCancelTelDev
        '
        Me.btnCancelTelDev.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancelTelDev.Enabled = False
        Me.btnCancelTelDev.Location = New System.Drawing.Point(110, 3)
        Me.btnCancelTelDev.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCancelTelDev.Name = "btnCancelTelDev"
        Me.btnCancelTelDev.Size = New System.Drawing.Size(97, 55)
        Me.btnCancelTelDev.TabIndex = 99
        Me.btnCancelTelDev.Text = "Отменить"
        Me.btnCancelTelDev.UseVisualStyleBackColor = True
        '
        'btnChgTelDev
        '
        Me.btnChgTelDev.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnChgTelDev.Location = New System.Drawing.Point(4, 3)
        Me.btnChgTelDev.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChgTelDev.Name = "btnChgTelDev"
        Me.btnChgTelDev.Size = New System.Drawing.Size(97, 55)
        Me.btnChgTelDev.TabIndex = 98
        Me.btnChgTelDev.Text = "Изменить (добавить)"
        Me.btnChgTelDev.UseVisualStyleBackColor = True
        '
        'btnDelTelDev
        '
        Me.btnDelTelDev.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelTelDev.Location = New System.Drawing.Point(513, 5)
        Me.btnDelTelDev.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDelTelDev.Name = "btnDelTelDev"
        Me.btnDelTelDev.Size = New System.Drawing.Size(97, 55)
        Me.btnDelTelDev.TabIndex = 101
        Me.btnDelTelDev.Text = "Удалить телефон"
        Me.btnDelTelDev.UseVisualStyleBackColor = True
        '
        'panelMoveTelCall
        '
        Me.panelMoveTelCall.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelMoveTelCall.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelMoveTelCall.Controls.Add(Me.moveRecTelCall)
        Me.panelMoveTelCall.Controls.Add(Me.cancelMoveRecTelCall)
        Me.panelMoveTelCall.Controls.Add(Me.okMoveRecTelCall)
        Me.panelMoveTelCall.Controls.Add(Me.downRecTel)
        Me.panelMoveTelCall.Controls.Add(Me.upRecTel)
        Me.panelMoveTelCall.Location = New System.Drawing.Point(174, 415)
        Me.panelMoveTelCall.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.panelMoveTelCall.Name = "panelMoveTelCall"
        Me.panelMoveTelCall.Size = New System.Drawing.Size(451, 65)
        Me.panelMoveTelCall.TabIndex = 143
        '
        'moveRecTelCall
        '
        Me.moveRecTelCall.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.moveRecTelCall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.moveRecTelCall.Location = New System.Drawing.Point(8, 4)
        Me.moveRecTelCall.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.moveRecTelCall.Name = "moveRecTelCall"
        Me.moveRecTelCall.Size = New System.Drawing.Size(108, 54)
        Me.moveRecTelCall.TabIndex = 121
        Me.moveRecTelCall.Text = "Переместить"
        Me.moveRecTelCall.UseVisualStyleBackColor = True
        '
        'cancelMoveRecTelCall
        '
        Me.cancelMoveRecTelCall.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cancelMoveRecTelCall.Enabled = False
        Me.cancelMoveRecTelCall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cancelMoveRecTelCall.Location = New System.Drawing.Point(124, 5)
        Me.cancelMoveRecTelCall.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cancelMoveRecTelCall.Name = "cancelMoveRecTelCall"
        Me.cancelMoveRecTelCall.Size = New System.Drawing.Size(97, 52)
        Me.cancelMoveRecTelCall.TabIndex = 119
        Me.cancelMoveRecTelCall.Text = "Отменить"
        Me.cancelMoveRecTelCall.UseVisualStyleBackColor = True
        '
        'okMoveRecTelCall
        '
        Me.okMoveRecTelCall.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.okMoveRecTelCall.Enabled = False
        Me.okMoveRecTelCall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.okMoveRecTelCall.Location = New System.Drawing.Point(226, 5)
        Me.okMoveRecTelCall.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.okMoveRecTelCall.Name = "okMoveRecTelCall"
        Me.okMoveRecTelCall.Size = New System.Drawing.Size(97, 52)
        Me.okMoveRecTelCall.TabIndex = 120
        Me.okMoveRecTelCall.Text = "Применить"
        Me.okMoveRecTelCall.UseVisualStyleBackColor = True
        '
        'downRecTel
        '
        Me.downRecTel.Enabled = False
        Me.downRecTel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.downRecTel.Image = CType(resources.GetObject("downRecTel.Image"), System.Drawing.Image)
        Me.downRecTel.Location = New System.Drawing.Point(390, 8)
        Me.downRecTel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.downRecTel.Name = "downRecTel"
        Me.downRecTel.Size = New System.Drawing.Size(51, 51)
        Me.downRecTel.TabIndex = 118
        '
        'upRecTel
        '
        Me.upRecTel.Enabled = False
        Me.upRecTel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.upRecTel.Image = CType(resources.GetObject("upRecTel.Image"), System.Drawing.Image)
        Me.upRecTel.Location = New System.Drawing.Point(331, 8)
        Me.upRecTel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.upRecTel.Name = "upRecTel"
        Me.upRecTel.Size = New System.Drawing.Size(50, 51)
        Me.upRecTel.TabIndex = 117
        '
        'lbMainParamDev
        '
        Me.lbMainParamDev.AutoSize = True
        Me.lbMainParamDev.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbMainParamDev.Location = New System.Drawing.Point(8, 10)
        Me.lbMainParamDev.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbMainParamDev.Name = "lbMainParamDev"
        Me.lbMainParamDev.Size = New System.Drawing.Size(159, 16)
        Me.lbMainParamDev.TabIndex = 141
        Me.lbMainParamDev.Text = "Параметры дозвона"
        '
        'panelAddParam
        '
        Me.panelAddParam.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelAddParam.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelAddParam.Controls.Add(Me.l_addParams)
        Me.panelAddParam.Controls.Add(Me.defaultExtraParmDev)
        Me.panelAddParam.Controls.Add(Me.okExtraParmDev)
        Me.panelAddParam.Controls.Add(Me.cancelExtraParmDev)
        Me.panelAddParam.Controls.Add(Me.chgExtraParmDev)
        Me.panelAddParam.Controls.Add(Me.panelCtrlEnabled)
        Me.panelAddParam.Location = New System.Drawing.Point(1, 1)
        Me.panelAddParam.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.panelAddParam.Name = "panelAddParam"
        Me.panelAddParam.Size = New System.Drawing.Size(395, 560)
        Me.panelAddParam.TabIndex = 140
        '
        'l_addParams
        '
        Me.l_addParams.AutoSize = True
        Me.l_addParams.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.l_addParams.Location = New System.Drawing.Point(25, 8)
        Me.l_addParams.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.l_addParams.Name = "l_addParams"
        Me.l_addParams.Size = New System.Drawing.Size(220, 16)
        Me.l_addParams.TabIndex = 232
        Me.l_addParams.Text = "Дополнительные параметры"
        '
        'defaultExtraParmDev
        '
        Me.defaultExtraParmDev.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.defaultExtraParmDev.Location = New System.Drawing.Point(299, 497)
        Me.defaultExtraParmDev.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.defaultExtraParmDev.Name = "defaultExtraParmDev"
        Me.defaultExtraParmDev.Size = New System.Drawing.Size(89, 55)
        Me.defaultExtraParmDev.TabIndex = 231
        Me.defaultExtraParmDev.Text = "Исходные значения"
        Me.defaultExtraParmDev.UseVisualStyleBackColor = True
        '
        'okExtraParmDev
        '
        Me.okExtraParmDev.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.okExtraParmDev.Enabled = False
        Me.okExtraParmDev.Location = New System.Drawing.Point(201, 496)
        Me.okExtraParmDev.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.okExtraParmDev.Name = "okExtraParmDev"
        Me.okExtraParmDev.Size = New System.Drawing.Size(89, 55)
        Me.okExtraParmDev.TabIndex = 230
        Me.okExtraParmDev.Text = "Применить"
        Me.okExtraParmDev.UseVisualStyleBackColor = True
        '
        'cancelExtraParmDev
        '
        Me.cancelExtraParmDev.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cancelExtraParmDev.Enabled = False
        Me.cancelExtraParmDev.Location = New System.Drawing.Point(103, 497)
        Me.cancelExtraParmDev.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cancelExtraParmDev.Name = "cancelExtraParmDev"
        Me.cancelExtraParmDev.Size = New System.Drawing.Size(89, 55)
        Me.cancelExtraParmDev.TabIndex = 229
        Me.cancelExtraParmDev.Text = "Отменить"
        Me.cancelExtraParmDev.UseVisualStyleBackColor = True
        '
        'chgExtraParmDev
        '
        Me.chgExtraParmDev.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chgExtraParmDev.Location = New System.Drawing.Point(6, 497)
        Me.chgExtraParmDev.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chgExtraParmDev.Name = "chgExtraParmDev"
        Me.chgExtraParmDev.Size = New System.Drawing.Size(89, 55)
        Me.chgExtraParmDev.TabIndex = 228
        Me.chgExtraParmDev.Text = "Изменить (добавить)"
        Me.chgExtraParmDev.UseVisualStyleBackColor = True
        '
        'panelCtrlEnabled
        '
        Me.panelCtrlEnabled.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelCtrlEnabled.Controls.Add(Me.nud_NimDev)
        Me.panelCtrlEnabled.Controls.Add(Me.l_numDev)
        Me.panelCtrlEnabled.Controls.Add(Me.grbCtrlEnabled2)
        Me.panelCtrlEnabled.Controls.Add(Me.GroupBox1)
        Me.panelCtrlEnabled.Controls.Add(Me.lbYesInputRing)
        Me.panelCtrlEnabled.Controls.Add(Me.lbRepeatRings)
        Me.panelCtrlEnabled.Controls.Add(Me.GroupBox2)
        Me.panelCtrlEnabled.Controls.Add(Me.yesInputRing)
        Me.panelCtrlEnabled.Controls.Add(Me.valueRepeatRings)
        Me.panelCtrlEnabled.Location = New System.Drawing.Point(6, 31)
        Me.panelCtrlEnabled.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.panelCtrlEnabled.Name = "panelCtrlEnabled"
        Me.panelCtrlEnabled.Size = New System.Drawing.Size(382, 447)
        Me.panelCtrlEnabled.TabIndex = 226
        '
        'nud_NimDev
        '
        Me.nud_NimDev.BackColor = System.Drawing.SystemColors.Control
        Me.nud_NimDev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nud_NimDev.Enabled = False
        Me.nud_NimDev.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.nud_NimDev.Location = New System.Drawing.Point(261, 11)
        Me.nud_NimDev.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.nud_NimDev.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nud_NimDev.Name = "nud_NimDev"
        Me.nud_NimDev.Size = New System.Drawing.Size(59, 38)
        Me.nud_NimDev.TabIndex = 221
        Me.nud_NimDev.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nud_NimDev.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'l_numDev
        '
        Me.l_numDev.AutoSize = True
        Me.l_numDev.Location = New System.Drawing.Point(19, 22)
        Me.l_numDev.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.l_numDev.Name = "l_numDev"
        Me.l_numDev.Size = New System.Drawing.Size(110, 16)
        Me.l_numDev.TabIndex = 220
        Me.l_numDev.Text = "Номер прибора"
        '
        'grbCtrlEnabled2
        '
        Me.grbCtrlEnabled2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grbCtrlEnabled2.Controls.Add(Me.lbSendPult)
        Me.grbCtrlEnabled2.Controls.Add(Me.l_tel1pult)
        Me.grbCtrlEnabled2.Controls.Add(Me.l_tel2pult)
        Me.grbCtrlEnabled2.Controls.Add(Me.telForPult2)
        Me.grbCtrlEnabled2.Controls.Add(Me.telForPult1)
        Me.grbCtrlEnabled2.Controls.Add(Me.isVetta50GSM)
        Me.grbCtrlEnabled2.Location = New System.Drawing.Point(4, 299)
        Me.grbCtrlEnabled2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grbCtrlEnabled2.Name = "grbCtrlEnabled2"
        Me.grbCtrlEnabled2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grbCtrlEnabled2.Size = New System.Drawing.Size(371, 140)
        Me.grbCtrlEnabled2.TabIndex = 218
        Me.grbCtrlEnabled2.TabStop = False
        '
        'lbSendPult
        '
        Me.lbSendPult.AutoSize = True
        Me.lbSendPult.Location = New System.Drawing.Point(20, 20)
        Me.lbSendPult.Name = "lbSendPult"
        Me.lbSendPult.Size = New System.Drawing.Size(248, 16)
        Me.lbSendPult.TabIndex = 221
        Me.lbSendPult.Text = "Передавать на пульт ВЕТТА 50 GSM"
        '
        'l_tel1pult
        '
        Me.l_tel1pult.AutoSize = True
        Me.l_tel1pult.Location = New System.Drawing.Point(20, 57)
        Me.l_tel1pult.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.l_tel1pult.Name = "l_tel1pult"
        Me.l_tel1pult.Size = New System.Drawing.Size(90, 16)
        Me.l_tel1pult.TabIndex = 140
        Me.l_tel1pult.Text = "телефон №1"
        '
        'l_tel2pult
        '
        Me.l_tel2pult.AutoSize = True
        Me.l_tel2pult.Location = New System.Drawing.Point(20, 100)
        Me.l_tel2pult.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.l_tel2pult.Name = "l_tel2pult"
        Me.l_tel2pult.Size = New System.Drawing.Size(90, 16)
        Me.l_tel2pult.TabIndex = 141
        Me.l_tel2pult.Text = "телефон №2"
        '
        'telForPult2
        '
        Me.telForPult2.Enabled = False
        Me.telForPult2.Location = New System.Drawing.Point(220, 97)
        Me.telForPult2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.telForPult2.MaxLength = maxLengthTelefWDiv
        Me.telForPult2.Name = "telForPult2"
        Me.telForPult2.Size = New System.Drawing.Size(121, 22)
        Me.telForPult2.TabIndex = 219
        '
        'telForPult1
        '
        Me.telForPult1.Enabled = False
        Me.telForPult1.Location = New System.Drawing.Point(220, 54)
        Me.telForPult1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.telForPult1.MaxLength = maxLengthTelefWDiv
        Me.telForPult1.Name = "telForPult1"
        Me.telForPult1.Size = New System.Drawing.Size(121, 22)
        Me.telForPult1.TabIndex = 218
        '
        'isVetta50GSM
        '
        Me.isVetta50GSM.AutoSize = True
        Me.isVetta50GSM.Enabled = False
        Me.isVetta50GSM.Location = New System.Drawing.Point(276, 22)
        Me.isVetta50GSM.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.isVetta50GSM.Name = "isVetta50GSM"
        Me.isVetta50GSM.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.isVetta50GSM.Size = New System.Drawing.Size(15, 14)
        Me.isVetta50GSM.TabIndex = 0
        Me.isVetta50GSM.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox1.Controls.Add(Me.lbUSSD)
        Me.GroupBox1.Controls.Add(Me.uSSD)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 223)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(371, 63)
        Me.GroupBox1.TabIndex = 142
        Me.GroupBox1.TabStop = False
        '
        'lbUSSD
        '
        Me.lbUSSD.AutoSize = True
        Me.lbUSSD.Location = New System.Drawing.Point(20, 27)
        Me.lbUSSD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbUSSD.Name = "lbUSSD"
        Me.lbUSSD.Size = New System.Drawing.Size(197, 16)
        Me.lbUSSD.TabIndex = 143
        Me.lbUSSD.Text = "Код запроса баланса (USSD)"
        '
        'uSSD
        '
        Me.uSSD.Enabled = False
        Me.uSSD.Location = New System.Drawing.Point(248, 24)
        Me.uSSD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.uSSD.MaxLength = 5
        Me.uSSD.Name = "uSSD"
        Me.uSSD.Size = New System.Drawing.Size(77, 22)
        Me.uSSD.TabIndex = 142
        '
        'lbYesInputRing
        '
        Me.lbYesInputRing.AutoSize = True
        Me.lbYesInputRing.Location = New System.Drawing.Point(19, 65)
        Me.lbYesInputRing.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbYesInputRing.Name = "lbYesInputRing"
        Me.lbYesInputRing.Size = New System.Drawing.Size(211, 16)
        Me.lbYesInputRing.TabIndex = 140
        Me.lbYesInputRing.Text = "Разрешение входящих звонков"
        '
        'lbRepeatRings
        '
        Me.lbRepeatRings.AutoSize = True
        Me.lbRepeatRings.Location = New System.Drawing.Point(18, 197)
        Me.lbRepeatRings.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbRepeatRings.Name = "lbRepeatRings"
        Me.lbRepeatRings.Size = New System.Drawing.Size(115, 16)
        Me.lbRepeatRings.TabIndex = 138
        Me.lbRepeatRings.Text = "Повтор звонков"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox2.Controls.Add(Me.lbRepeatPassword)
        Me.GroupBox2.Controls.Add(Me.lbPassword)
        Me.GroupBox2.Controls.Add(Me.valueRepeatPasswd)
        Me.GroupBox2.Controls.Add(Me.valuePassword)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 89)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Size = New System.Drawing.Size(371, 83)
        Me.GroupBox2.TabIndex = 137
        Me.GroupBox2.TabStop = False
        '
        'lbRepeatPassword
        '
        Me.lbRepeatPassword.AutoSize = True
        Me.lbRepeatPassword.Location = New System.Drawing.Point(14, 51)
        Me.lbRepeatPassword.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbRepeatPassword.Name = "lbRepeatPassword"
        Me.lbRepeatPassword.Size = New System.Drawing.Size(107, 16)
        Me.lbRepeatPassword.TabIndex = 112
        Me.lbRepeatPassword.Text = "Повтор пароля"
        '
        'lbPassword
        '
        Me.lbPassword.AutoSize = True
        Me.lbPassword.Location = New System.Drawing.Point(14, 19)
        Me.lbPassword.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbPassword.Name = "lbPassword"
        Me.lbPassword.Size = New System.Drawing.Size(101, 16)
        Me.lbPassword.TabIndex = 110
        Me.lbPassword.Text = "Новый пароль"
        '
        'valueRepeatPasswd
        '
        Me.valueRepeatPasswd.Enabled = False
        Me.valueRepeatPasswd.Location = New System.Drawing.Point(248, 48)
        Me.valueRepeatPasswd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.valueRepeatPasswd.Mask = "00000"
        Me.valueRepeatPasswd.Name = "valueRepeatPasswd"
        Me.valueRepeatPasswd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.valueRepeatPasswd.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.valueRepeatPasswd.Size = New System.Drawing.Size(78, 22)
        Me.valueRepeatPasswd.TabIndex = 138
        Me.valueRepeatPasswd.ValidatingType = GetType(Integer)
        '
        'valuePassword
        '
        Me.valuePassword.Enabled = False
        Me.valuePassword.Location = New System.Drawing.Point(248, 16)
        Me.valuePassword.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.valuePassword.Mask = "00000"
        Me.valuePassword.Name = "valuePassword"
        Me.valuePassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.valuePassword.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.valuePassword.Size = New System.Drawing.Size(78, 22)
        Me.valuePassword.TabIndex = 137
        Me.valuePassword.ValidatingType = GetType(Integer)
        '
        'yesInputRing
        '
        Me.yesInputRing.AutoSize = True
        Me.yesInputRing.BackColor = System.Drawing.SystemColors.Window
        Me.yesInputRing.Enabled = False
        Me.yesInputRing.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.yesInputRing.Location = New System.Drawing.Point(280, 65)
        Me.yesInputRing.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.yesInputRing.Name = "yesInputRing"
        Me.yesInputRing.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.yesInputRing.Size = New System.Drawing.Size(15, 14)
        Me.yesInputRing.TabIndex = 130
        Me.yesInputRing.UseVisualStyleBackColor = False
        '
        'valueRepeatRings
        '
        Me.valueRepeatRings.Enabled = False
        Me.valueRepeatRings.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.valueRepeatRings.FormattingEnabled = True
        Me.valueRepeatRings.ItemHeight = 31
        Me.valueRepeatRings.Items.AddRange(New Object() {"3", "2", "1"})
        Me.valueRepeatRings.Location = New System.Drawing.Point(261, 182)
        Me.valueRepeatRings.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.valueRepeatRings.Name = "valueRepeatRings"
        Me.valueRepeatRings.Size = New System.Drawing.Size(59, 35)
        Me.valueRepeatRings.TabIndex = 128
        '
        'ContextMenuStripForRichEditMy
        '
        Me.ContextMenuStripForRichEditMy.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.КопироватьToolStripMenuItem})
        Me.ContextMenuStripForRichEditMy.Name = "ContextMenuStripForRichEditMy"
        Me.ContextMenuStripForRichEditMy.Size = New System.Drawing.Size(140, 26)
        '
        'КопироватьToolStripMenuItem
        '
        Me.КопироватьToolStripMenuItem.Name = "КопироватьToolStripMenuItem"
        Me.КопироватьToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.КопироватьToolStripMenuItem.Text = "Копировать"
        '
        'btnRecording
        '
        Me.btnRecording.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRecording.Enabled = False
        Me.btnRecording.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnRecording.Location = New System.Drawing.Point(1089, 170)
        Me.btnRecording.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRecording.Name = "btnRecording"
        Me.btnRecording.Size = New System.Drawing.Size(115, 58)
        Me.btnRecording.TabIndex = 12
        Me.btnRecording.Text = "Записать"
        Me.btnRecording.UseVisualStyleBackColor = True
        '
        'btnReading
        '
        Me.btnReading.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnReading.Location = New System.Drawing.Point(1089, 86)
        Me.btnReading.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnReading.Name = "btnReading"
        Me.btnReading.Size = New System.Drawing.Size(116, 58)
        Me.btnReading.TabIndex = 10
        Me.btnReading.Text = "Прочитать"
        Me.btnReading.UseVisualStyleBackColor = True
        '
        'tpJrnEvnt
        '
        Me.tpJrnEvnt.AutoScroll = True
        Me.tpJrnEvnt.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tpJrnEvnt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpJrnEvnt.Controls.Add(Me.btnSaveJrnEvnt)
        Me.tpJrnEvnt.Controls.Add(Me.chbAutoShow)
        Me.tpJrnEvnt.Controls.Add(Me.winJournEvent)
        Me.tpJrnEvnt.Controls.Add(Me.btnRefreshJrnEvnt)
        Me.tpJrnEvnt.Location = New System.Drawing.Point(4, 25)
        Me.tpJrnEvnt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpJrnEvnt.Name = "tpJrnEvnt"
        Me.tpJrnEvnt.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpJrnEvnt.Size = New System.Drawing.Size(1062, 571)
        Me.tpJrnEvnt.TabIndex = 0
        Me.tpJrnEvnt.Text = "Журнал"
        '
        'btnSaveJrnEvnt
        '
        Me.btnSaveJrnEvnt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveJrnEvnt.Enabled = False
        Me.btnSaveJrnEvnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnSaveJrnEvnt.Location = New System.Drawing.Point(902, 101)
        Me.btnSaveJrnEvnt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveJrnEvnt.Name = "btnSaveJrnEvnt"
        Me.btnSaveJrnEvnt.Size = New System.Drawing.Size(126, 58)
        Me.btnSaveJrnEvnt.TabIndex = 11
        Me.btnSaveJrnEvnt.Text = "Записать в файл"
        Me.btnSaveJrnEvnt.UseVisualStyleBackColor = True
        '
        'chbAutoShow
        '
        Me.chbAutoShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chbAutoShow.AutoSize = True
        Me.chbAutoShow.Checked = True
        Me.chbAutoShow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbAutoShow.Location = New System.Drawing.Point(32, 616)
        Me.chbAutoShow.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAutoShow.Name = "chbAutoShow"
        Me.chbAutoShow.Size = New System.Drawing.Size(262, 20)
        Me.chbAutoShow.TabIndex = 10
        Me.chbAutoShow.Text = "Автоматически показывать журнал"
        Me.chbAutoShow.UseVisualStyleBackColor = True
        '
        'winJournEvent
        '
        Me.winJournEvent.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.winJournEvent.BackColor = System.Drawing.SystemColors.ControlLight
        Me.winJournEvent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.winJournEvent.ContextMenuStrip = Me.ContextMenuStripForRichEditMy
        Me.winJournEvent.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.winJournEvent.Location = New System.Drawing.Point(-1, -1)
        Me.winJournEvent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.winJournEvent.Name = "winJournEvent"
        Me.winJournEvent.ReadOnly = True
        Me.winJournEvent.Size = New System.Drawing.Size(881, 565)
        Me.winJournEvent.TabIndex = 1
        Me.winJournEvent.Text = ""
        Me.winJournEvent.WordWrap = False
        '
        'btnRefreshJrnEvnt
        '
        Me.btnRefreshJrnEvnt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefreshJrnEvnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnRefreshJrnEvnt.Location = New System.Drawing.Point(902, 17)
        Me.btnRefreshJrnEvnt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRefreshJrnEvnt.Name = "btnRefreshJrnEvnt"
        Me.btnRefreshJrnEvnt.Size = New System.Drawing.Size(126, 58)
        Me.btnRefreshJrnEvnt.TabIndex = 9
        Me.btnRefreshJrnEvnt.Text = "Обновить"
        Me.btnRefreshJrnEvnt.UseVisualStyleBackColor = True
        '
        'MainTabPage
        '
        Me.MainTabPage.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MainTabPage.Controls.Add(Me.pictBoxVetta50)
        Me.MainTabPage.Location = New System.Drawing.Point(4, 25)
        Me.MainTabPage.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MainTabPage.Name = "MainTabPage"
        Me.MainTabPage.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MainTabPage.Size = New System.Drawing.Size(1062, 571)
        Me.MainTabPage.TabIndex = 5
        Me.MainTabPage.Text = "Главная"
        Me.MainTabPage.UseVisualStyleBackColor = True
        '
        'pictBoxVetta50
        '
        Me.pictBoxVetta50.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pictBoxVetta50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pictBoxVetta50.Image = CType(resources.GetObject("pictBoxVetta50.Image"), System.Drawing.Image)
        Me.pictBoxVetta50.InitialImage = Nothing
        Me.pictBoxVetta50.Location = New System.Drawing.Point(-4, 0)
        Me.pictBoxVetta50.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pictBoxVetta50.Name = "pictBoxVetta50"
        Me.pictBoxVetta50.Size = New System.Drawing.Size(1067, 571)
        Me.pictBoxVetta50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pictBoxVetta50.TabIndex = 3
        Me.pictBoxVetta50.TabStop = False
        '
        'tabControl
        '
        Me.tabControl.Size = New System.Drawing.Size(1070, 600)
        Me.tabControl.Controls.Add(Me.MainTabPage)
        Me.tabControl.Controls.Add(Me.tpJrnEvnt)
        Me.tabControl.Controls.Add(Me.tpConfSys)
        Me.tabControl.Controls.Add(Me.termLim)
        Me.tabControl.Controls.Add(Me.tcTime)
        Me.tabControl.Controls.Add(Me.tcParamZon)
        Me.tabControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tabControl.Location = New System.Drawing.Point(14, 43)
        Me.tabControl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tabControl.Name = "tabControl"
        Me.tabControl.SelectedIndex = 0
        Me.tabControl.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tabControl.TabIndex = 1
        '
        'termLim
        '
        Me.termLim.BackColor = System.Drawing.SystemColors.ControlLight
        Me.termLim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.termLim.Controls.Add(Me.gbrZoneThermostabilization)
        Me.termLim.Controls.Add(Me.lbZoneTempCtrl)
        Me.termLim.Controls.Add(Me.btnDefault)
        Me.termLim.Controls.Add(Me.btnOk)
        Me.termLim.Controls.Add(Me.btnCancel)
        Me.termLim.Controls.Add(Me.gbZonaTemprCtrl)
        Me.termLim.Controls.Add(Me.btnChange)
        Me.termLim.Location = New System.Drawing.Point(4, 25)
        Me.termLim.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.termLim.Name = "termLim"
        Me.termLim.Size = New System.Drawing.Size(1062, 571)
        Me.termLim.TabIndex = 6
        Me.termLim.Text = "Температура"
        '
        'gbrZoneThermostabilization
        '
        Me.gbrZoneThermostabilization.Controls.Add(Me.isThermostabilisation)
        Me.gbrZoneThermostabilization.Controls.Add(Me.gbPeggingZoneTemprCtrl)
        Me.gbrZoneThermostabilization.Enabled = False
        Me.gbrZoneThermostabilization.Location = New System.Drawing.Point(864, 5)
        Me.gbrZoneThermostabilization.Name = "gbrZoneThermostabilization"
        Me.gbrZoneThermostabilization.Size = New System.Drawing.Size(193, 521)
        Me.gbrZoneThermostabilization.TabIndex = 247
        Me.gbrZoneThermostabilization.TabStop = False
        Me.gbrZoneThermostabilization.Visible = False
        '
        'isThermostabilisation
        '
        Me.isThermostabilisation.AutoSize = True
        Me.isThermostabilisation.Checked = True
        Me.isThermostabilisation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.isThermostabilisation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.isThermostabilisation.Location = New System.Drawing.Point(5, 16)
        Me.isThermostabilisation.Name = "isThermostabilisation"
        Me.isThermostabilisation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.isThermostabilisation.Size = New System.Drawing.Size(177, 19)
        Me.isThermostabilisation.TabIndex = 247
        Me.isThermostabilisation.Text = "Зона термостабилизации"
        Me.isThermostabilisation.UseVisualStyleBackColor = True
        '
        'gbPeggingZoneTemprCtrl
        '
        Me.gbPeggingZoneTemprCtrl.Controls.Add(Me.plChoiceHeatingCooling1)
        Me.gbPeggingZoneTemprCtrl.Controls.Add(Me.temprDown1)
        Me.gbPeggingZoneTemprCtrl.Controls.Add(Me.rbPeggingZone2)
        Me.gbPeggingZoneTemprCtrl.Controls.Add(Me.temprUp1)
        Me.gbPeggingZoneTemprCtrl.Controls.Add(Me.rbPeggingZone3)
        Me.gbPeggingZoneTemprCtrl.Controls.Add(Me.rbPeggingZone1)
        Me.gbPeggingZoneTemprCtrl.Location = New System.Drawing.Point(11, 45)
        Me.gbPeggingZoneTemprCtrl.Name = "gbPeggingZoneTemprCtrl"
        Me.gbPeggingZoneTemprCtrl.Size = New System.Drawing.Size(156, 470)
        Me.gbPeggingZoneTemprCtrl.TabIndex = 262
        '
        'plChoiceHeatingCooling1
        '
        Me.plChoiceHeatingCooling1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.plChoiceHeatingCooling1.Controls.Add(Me.thermostabilizationValue1)
        Me.plChoiceHeatingCooling1.Controls.Add(Me.tbZoneThermostabilization)
        Me.plChoiceHeatingCooling1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.plChoiceHeatingCooling1.Location = New System.Drawing.Point(29, 33)
        Me.plChoiceHeatingCooling1.Name = "plChoiceHeatingCooling1"
        Me.plChoiceHeatingCooling1.Size = New System.Drawing.Size(77, 430)
        Me.plChoiceHeatingCooling1.TabIndex = 250
        '
        'thermostabilizationValue1
        '
        Me.thermostabilizationValue1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.thermostabilizationValue1.Location = New System.Drawing.Point(-10, -138)
        Me.thermostabilizationValue1.MaxLength = 3
        Me.thermostabilizationValue1.Name = "thermostabilizationValue1"
        Me.thermostabilizationValue1.Size = New System.Drawing.Size(45, 22)
        Me.thermostabilizationValue1.TabIndex = 264
        Me.thermostabilizationValue1.Text = "0"
        Me.thermostabilizationValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZoneThermostabilization
        '
        Me.tbZoneThermostabilization.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.tbZoneThermostabilization.BackColor = System.Drawing.Color.Gainsboro
        Me.tbZoneThermostabilization.Location = New System.Drawing.Point(17, 3)
        Me.tbZoneThermostabilization.Maximum = maxTemp
        Me.tbZoneThermostabilization.Minimum = minTemp
        Me.tbZoneThermostabilization.Name = "tbZoneThermostabilization"
        Me.tbZoneThermostabilization.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbZoneThermostabilization.Size = New System.Drawing.Size(45, 420)
        Me.tbZoneThermostabilization.TabIndex = 256
        Me.tbZoneThermostabilization.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'temprDown1
        '
        Me.temprDown1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.temprDown1.BackColor = System.Drawing.Color.Gray
        Me.temprDown1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.temprDown1.Image = CType(resources.GetObject("temprDown1.Image"), System.Drawing.Image)
        Me.temprDown1.Location = New System.Drawing.Point(115, 33)
        Me.temprDown1.Name = "temprDown1"
        Me.temprDown1.Size = New System.Drawing.Size(33, 40)
        Me.temprDown1.TabIndex = 258
        Me.temprDown1.UseVisualStyleBackColor = False
        '
        'rbPeggingZone2
        '
        Me.rbPeggingZone2.AutoSize = True
        Me.rbPeggingZone2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbPeggingZone2.Location = New System.Drawing.Point(63, 9)
        Me.rbPeggingZone2.Name = "rbPeggingZone2"
        Me.rbPeggingZone2.Size = New System.Drawing.Size(31, 17)
        Me.rbPeggingZone2.TabIndex = 175
        Me.rbPeggingZone2.Text = "2"
        Me.rbPeggingZone2.UseVisualStyleBackColor = True
        '
        'temprUp1
        '
        Me.temprUp1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.temprUp1.BackColor = System.Drawing.Color.Gainsboro
        Me.temprUp1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.temprUp1.Image = CType(resources.GetObject("temprUp1.Image"), System.Drawing.Image)
        Me.temprUp1.Location = New System.Drawing.Point(115, 33)
        Me.temprUp1.Name = "temprUp1"
        Me.temprUp1.Size = New System.Drawing.Size(33, 40)
        Me.temprUp1.TabIndex = 259
        Me.temprUp1.UseVisualStyleBackColor = False
        '
        'rbPeggingZone3
        '
        Me.rbPeggingZone3.AutoSize = True
        Me.rbPeggingZone3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbPeggingZone3.Location = New System.Drawing.Point(107, 10)
        Me.rbPeggingZone3.Name = "rbPeggingZone3"
        Me.rbPeggingZone3.Size = New System.Drawing.Size(31, 17)
        Me.rbPeggingZone3.TabIndex = 176
        Me.rbPeggingZone3.Text = "3"
        Me.rbPeggingZone3.UseVisualStyleBackColor = True
        '
        'rbPeggingZone1
        '
        Me.rbPeggingZone1.AutoSize = True
        Me.rbPeggingZone1.Checked = True
        Me.rbPeggingZone1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbPeggingZone1.Location = New System.Drawing.Point(13, 9)
        Me.rbPeggingZone1.Name = "rbPeggingZone1"
        Me.rbPeggingZone1.Size = New System.Drawing.Size(31, 17)
        Me.rbPeggingZone1.TabIndex = 174
        Me.rbPeggingZone1.TabStop = True
        Me.rbPeggingZone1.Text = "1"
        Me.rbPeggingZone1.UseVisualStyleBackColor = True
        '
        'lbZoneTempCtrl
        '
        Me.lbZoneTempCtrl.AutoSize = True
        Me.lbZoneTempCtrl.Location = New System.Drawing.Point(396, 5)
        Me.lbZoneTempCtrl.Name = "lbZoneTempCtrl"
        Me.lbZoneTempCtrl.Size = New System.Drawing.Size(218, 16)
        Me.lbZoneTempCtrl.TabIndex = 218
        Me.lbZoneTempCtrl.Text = "Зоны температурного контроля"
        '
        'btnDefault
        '
        Me.btnDefault.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDefault.Location = New System.Drawing.Point(954, 498)
        Me.btnDefault.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(94, 55)
        Me.btnDefault.TabIndex = 217
        Me.btnDefault.Text = "Исходные значения"
        Me.btnDefault.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Enabled = False
        Me.btnOk.Location = New System.Drawing.Point(13, 498)
        Me.btnOk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(93, 55)
        Me.btnOk.TabIndex = 216
        Me.btnOk.Text = "Применить"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Enabled = False
        Me.btnCancel.Location = New System.Drawing.Point(954, 433)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(93, 55)
        Me.btnCancel.TabIndex = 215
        Me.btnCancel.Text = "Отменить"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'gbZonaTemprCtrl
        '
        Me.gbZonaTemprCtrl.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.gbZonaTemprCtrl.Controls.Add(Me.isThermosensor3)
        Me.gbZonaTemprCtrl.Controls.Add(Me.isThermosensor2)
        Me.gbZonaTemprCtrl.Controls.Add(Me.isThermosensor1)
        Me.gbZonaTemprCtrl.Controls.Add(Me.gbThermosensor2)
        Me.gbZonaTemprCtrl.Controls.Add(Me.gbThermosensor3)
        Me.gbZonaTemprCtrl.Controls.Add(Me.gbThermosensor1)
        Me.gbZonaTemprCtrl.Enabled = False
        Me.gbZonaTemprCtrl.Location = New System.Drawing.Point(218, 26)
        Me.gbZonaTemprCtrl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbZonaTemprCtrl.Name = "gbZonaTemprCtrl"
        Me.gbZonaTemprCtrl.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbZonaTemprCtrl.Size = New System.Drawing.Size(603, 522)
        Me.gbZonaTemprCtrl.TabIndex = 213
        Me.gbZonaTemprCtrl.TabStop = False
        '
        'isThermosensor3
        '
        Me.isThermosensor3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.isThermosensor3.AutoSize = True
        Me.isThermosensor3.Location = New System.Drawing.Point(474, 15)
        Me.isThermosensor3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.isThermosensor3.Name = "isThermosensor3"
        Me.isThermosensor3.Size = New System.Drawing.Size(70, 20)
        Me.isThermosensor3.TabIndex = 258
        Me.isThermosensor3.Text = "Зона 3"
        Me.isThermosensor3.UseVisualStyleBackColor = True
        '
        'isThermosensor2
        '
        Me.isThermosensor2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.isThermosensor2.AutoSize = True
        Me.isThermosensor2.Location = New System.Drawing.Point(254, 15)
        Me.isThermosensor2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.isThermosensor2.Name = "isThermosensor2"
        Me.isThermosensor2.Size = New System.Drawing.Size(70, 20)
        Me.isThermosensor2.TabIndex = 252
        Me.isThermosensor2.Text = "Зона 2"
        Me.isThermosensor2.UseVisualStyleBackColor = True
        '
        'isThermosensor1
        '
        Me.isThermosensor1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.isThermosensor1.AutoSize = True
        Me.isThermosensor1.Location = New System.Drawing.Point(65, 15)
        Me.isThermosensor1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.isThermosensor1.Name = "isThermosensor1"
        Me.isThermosensor1.Size = New System.Drawing.Size(70, 20)
        Me.isThermosensor1.TabIndex = 250
        Me.isThermosensor1.Text = "Зона 1"
        Me.isThermosensor1.UseVisualStyleBackColor = True
        '
        'gbThermosensor2
        '
        Me.gbThermosensor2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gbThermosensor2.BackColor = System.Drawing.SystemColors.Control
        Me.gbThermosensor2.Controls.Add(Me.plForZoneTCtrl2)
        Me.gbThermosensor2.Location = New System.Drawing.Point(200, 36)
        Me.gbThermosensor2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbThermosensor2.Name = "gbThermosensor2"
        Me.gbThermosensor2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbThermosensor2.Size = New System.Drawing.Size(177, 474)
        Me.gbThermosensor2.TabIndex = 260
        Me.gbThermosensor2.TabStop = False
        '
        'plForZoneTCtrl2
        '
        Me.plForZoneTCtrl2.Controls.Add(Me.l_max2)
        Me.plForZoneTCtrl2.Controls.Add(Me.Label1)
        Me.plForZoneTCtrl2.Controls.Add(Me.limMinTemp2)
        Me.plForZoneTCtrl2.Controls.Add(Me.l_min2)
        Me.plForZoneTCtrl2.Controls.Add(Me.limMaxTemp2)
        Me.plForZoneTCtrl2.Controls.Add(Me.tbZone2TmprCtrlMax)
        Me.plForZoneTCtrl2.Controls.Add(Me.tbZone2TmprCtrlMin)
        Me.plForZoneTCtrl2.Location = New System.Drawing.Point(12, 17)
        Me.plForZoneTCtrl2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.plForZoneTCtrl2.Name = "plForZoneTCtrl2"
        Me.plForZoneTCtrl2.Size = New System.Drawing.Size(154, 453)
        Me.plForZoneTCtrl2.TabIndex = 257
        '
        'l_max2
        '
        Me.l_max2.AutoSize = True
        Me.l_max2.Location = New System.Drawing.Point(101, 4)
        Me.l_max2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.l_max2.Name = "l_max2"
        Me.l_max2.Size = New System.Drawing.Size(33, 16)
        Me.l_max2.TabIndex = 270
        Me.l_max2.Text = "max"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(110, 725)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 16)
        Me.Label1.TabIndex = 267
        Me.Label1.Text = "max"
        '
        'limMinTemp2
        '
        Me.limMinTemp2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.limMinTemp2.Location = New System.Drawing.Point(18, 22)
        Me.limMinTemp2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.limMinTemp2.MaxLength = 3
        Me.limMinTemp2.Name = "limMinTemp2"
        Me.limMinTemp2.Size = New System.Drawing.Size(45, 22)
        Me.limMinTemp2.TabIndex = 264
        Me.limMinTemp2.Text = "0"
        Me.limMinTemp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'l_min2
        '
        Me.l_min2.AutoSize = True
        Me.l_min2.Location = New System.Drawing.Point(24, 5)
        Me.l_min2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.l_min2.Name = "l_min2"
        Me.l_min2.Size = New System.Drawing.Size(29, 16)
        Me.l_min2.TabIndex = 266
        Me.l_min2.Text = "min"
        '
        'limMaxTemp2
        '
        Me.limMaxTemp2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.limMaxTemp2.Location = New System.Drawing.Point(94, 22)
        Me.limMaxTemp2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.limMaxTemp2.MaxLength = 3
        Me.limMaxTemp2.Name = "limMaxTemp2"
        Me.limMaxTemp2.Size = New System.Drawing.Size(45, 22)
        Me.limMaxTemp2.TabIndex = 265
        Me.limMaxTemp2.Text = "0"
        Me.limMaxTemp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZone2TmprCtrlMax
        '
        Me.tbZone2TmprCtrlMax.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZone2TmprCtrlMax.BackColor = System.Drawing.Color.Salmon
        Me.tbZone2TmprCtrlMax.Location = New System.Drawing.Point(94, 45)
        Me.tbZone2TmprCtrlMax.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tbZone2TmprCtrlMax.Maximum = maxTemp
        Me.tbZone2TmprCtrlMax.Minimum = minTemp
        Me.tbZone2TmprCtrlMax.Name = "tbZone2TmprCtrlMax"
        Me.tbZone2TmprCtrlMax.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbZone2TmprCtrlMax.Size = New System.Drawing.Size(45, 400)
        Me.tbZone2TmprCtrlMax.TabIndex = 255
        Me.tbZone2TmprCtrlMax.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'tbZone2TmprCtrlMin
        '
        Me.tbZone2TmprCtrlMin.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZone2TmprCtrlMin.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.tbZone2TmprCtrlMin.Location = New System.Drawing.Point(18, 45)
        Me.tbZone2TmprCtrlMin.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tbZone2TmprCtrlMin.Maximum = maxTemp
        Me.tbZone2TmprCtrlMin.Minimum = minTemp
        Me.tbZone2TmprCtrlMin.Name = "tbZone2TmprCtrlMin"
        Me.tbZone2TmprCtrlMin.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbZone2TmprCtrlMin.Size = New System.Drawing.Size(45, 400)
        Me.tbZone2TmprCtrlMin.TabIndex = 254
        Me.tbZone2TmprCtrlMin.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'gbThermosensor3
        '
        Me.gbThermosensor3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gbThermosensor3.BackColor = System.Drawing.SystemColors.Control
        Me.gbThermosensor3.Controls.Add(Me.plForZoneTCtrl3)
        Me.gbThermosensor3.Location = New System.Drawing.Point(417, 36)
        Me.gbThermosensor3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbThermosensor3.Name = "gbThermosensor3"
        Me.gbThermosensor3.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbThermosensor3.Size = New System.Drawing.Size(177, 474)
        Me.gbThermosensor3.TabIndex = 260
        Me.gbThermosensor3.TabStop = False
        '
        'plForZoneTCtrl3
        '
        Me.plForZoneTCtrl3.Controls.Add(Me.l_max3)
        Me.plForZoneTCtrl3.Controls.Add(Me.limMaxTemp3)
        Me.plForZoneTCtrl3.Controls.Add(Me.l_min3)
        Me.plForZoneTCtrl3.Controls.Add(Me.limMinTemp3)
        Me.plForZoneTCtrl3.Controls.Add(Me.tbZone3TmprCtrlMax)
        Me.plForZoneTCtrl3.Controls.Add(Me.tbZone3TmprCtrlMin)
        Me.plForZoneTCtrl3.Location = New System.Drawing.Point(12, 17)
        Me.plForZoneTCtrl3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.plForZoneTCtrl3.Name = "plForZoneTCtrl3"
        Me.plForZoneTCtrl3.Size = New System.Drawing.Size(154, 453)
        Me.plForZoneTCtrl3.TabIndex = 211
        '
        'l_max3
        '
        Me.l_max3.AutoSize = True
        Me.l_max3.Location = New System.Drawing.Point(99, 5)
        Me.l_max3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.l_max3.Name = "l_max3"
        Me.l_max3.Size = New System.Drawing.Size(33, 16)
        Me.l_max3.TabIndex = 269
        Me.l_max3.Text = "max"
        '
        'limMaxTemp3
        '
        Me.limMaxTemp3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.limMaxTemp3.Location = New System.Drawing.Point(93, 22)
        Me.limMaxTemp3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.limMaxTemp3.MaxLength = 3
        Me.limMaxTemp3.Name = "limMaxTemp3"
        Me.limMaxTemp3.Size = New System.Drawing.Size(45, 22)
        Me.limMaxTemp3.TabIndex = 265
        Me.limMaxTemp3.Text = "0"
        Me.limMaxTemp3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'l_min3
        '
        Me.l_min3.AutoSize = True
        Me.l_min3.Location = New System.Drawing.Point(26, 4)
        Me.l_min3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.l_min3.Name = "l_min3"
        Me.l_min3.Size = New System.Drawing.Size(29, 16)
        Me.l_min3.TabIndex = 268
        Me.l_min3.Text = "min"
        '
        'limMinTemp3
        '
        Me.limMinTemp3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.limMinTemp3.Location = New System.Drawing.Point(17, 22)
        Me.limMinTemp3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.limMinTemp3.MaxLength = 3
        Me.limMinTemp3.Name = "limMinTemp3"
        Me.limMinTemp3.Size = New System.Drawing.Size(45, 22)
        Me.limMinTemp3.TabIndex = 264
        Me.limMinTemp3.Text = "0"
        Me.limMinTemp3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZone3TmprCtrlMax
        '
        Me.tbZone3TmprCtrlMax.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZone3TmprCtrlMax.BackColor = System.Drawing.Color.Salmon
        Me.tbZone3TmprCtrlMax.Location = New System.Drawing.Point(93, 45)
        Me.tbZone3TmprCtrlMax.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tbZone3TmprCtrlMax.Maximum = maxTemp
        Me.tbZone3TmprCtrlMax.Minimum = minTemp
        Me.tbZone3TmprCtrlMax.Name = "tbZone3TmprCtrlMax"
        Me.tbZone3TmprCtrlMax.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbZone3TmprCtrlMax.Size = New System.Drawing.Size(45, 400)
        Me.tbZone3TmprCtrlMax.TabIndex = 260
        Me.tbZone3TmprCtrlMax.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'tbZone3TmprCtrlMin
        '
        Me.tbZone3TmprCtrlMin.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZone3TmprCtrlMin.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.tbZone3TmprCtrlMin.Location = New System.Drawing.Point(17, 45)
        Me.tbZone3TmprCtrlMin.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tbZone3TmprCtrlMin.Maximum = maxTemp
        Me.tbZone3TmprCtrlMin.Minimum = minTemp
        Me.tbZone3TmprCtrlMin.Name = "tbZone3TmprCtrlMin"
        Me.tbZone3TmprCtrlMin.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbZone3TmprCtrlMin.Size = New System.Drawing.Size(45, 400)
        Me.tbZone3TmprCtrlMin.TabIndex = 259
        Me.tbZone3TmprCtrlMin.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'gbThermosensor1
        '
        Me.gbThermosensor1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gbThermosensor1.BackColor = System.Drawing.SystemColors.Control
        Me.gbThermosensor1.Controls.Add(Me.plForZoneTCtrl1)
        Me.gbThermosensor1.Location = New System.Drawing.Point(8, 36)
        Me.gbThermosensor1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbThermosensor1.Name = "gbThermosensor1"
        Me.gbThermosensor1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbThermosensor1.Size = New System.Drawing.Size(177, 477)
        Me.gbThermosensor1.TabIndex = 259
        Me.gbThermosensor1.TabStop = False
        '
        'plForZoneTCtrl1
        '
        Me.plForZoneTCtrl1.Controls.Add(Me.lbMax)
        Me.plForZoneTCtrl1.Controls.Add(Me.lbMin)
        Me.plForZoneTCtrl1.Controls.Add(Me.tbZone1TmprCtrlMax)
        Me.plForZoneTCtrl1.Controls.Add(Me.limMaxTemp1)
        Me.plForZoneTCtrl1.Controls.Add(Me.tbZone1TmprCtrlMin)
        Me.plForZoneTCtrl1.Controls.Add(Me.limMinTemp1)
        Me.plForZoneTCtrl1.Location = New System.Drawing.Point(18, 17)
        Me.plForZoneTCtrl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.plForZoneTCtrl1.Name = "plForZoneTCtrl1"
        Me.plForZoneTCtrl1.Size = New System.Drawing.Size(154, 453)
        Me.plForZoneTCtrl1.TabIndex = 250
        '
        'lbMax
        '
        Me.lbMax.AutoSize = True
        Me.lbMax.Location = New System.Drawing.Point(101, 4)
        Me.lbMax.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbMax.Name = "lbMax"
        Me.lbMax.Size = New System.Drawing.Size(33, 16)
        Me.lbMax.TabIndex = 264
        Me.lbMax.Text = "max"
        '
        'lbMin
        '
        Me.lbMin.AutoSize = True
        Me.lbMin.Location = New System.Drawing.Point(25, 3)
        Me.lbMin.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbMin.Name = "lbMin"
        Me.lbMin.Size = New System.Drawing.Size(29, 16)
        Me.lbMin.TabIndex = 263
        Me.lbMin.Text = "min"
        '
        'tbZone1TmprCtrlMax
        '
        Me.tbZone1TmprCtrlMax.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZone1TmprCtrlMax.BackColor = System.Drawing.Color.Salmon
        Me.tbZone1TmprCtrlMax.Location = New System.Drawing.Point(94, 45)
        Me.tbZone1TmprCtrlMax.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tbZone1TmprCtrlMax.Maximum = maxTemp
        Me.tbZone1TmprCtrlMax.Minimum = minTemp
        Me.tbZone1TmprCtrlMax.Name = "tbZone1TmprCtrlMax"
        Me.tbZone1TmprCtrlMax.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbZone1TmprCtrlMax.Size = New System.Drawing.Size(45, 400)
        Me.tbZone1TmprCtrlMax.TabIndex = 250
        Me.tbZone1TmprCtrlMax.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'limMaxTemp1
        '
        Me.limMaxTemp1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.limMaxTemp1.Location = New System.Drawing.Point(94, 22)
        Me.limMaxTemp1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.limMaxTemp1.MaxLength = 3
        Me.limMaxTemp1.Name = "limMaxTemp1"
        Me.limMaxTemp1.Size = New System.Drawing.Size(45, 22)
        Me.limMaxTemp1.TabIndex = 263
        Me.limMaxTemp1.Text = "0"
        Me.limMaxTemp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbZone1TmprCtrlMin
        '
        Me.tbZone1TmprCtrlMin.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.tbZone1TmprCtrlMin.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbZone1TmprCtrlMin.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.tbZone1TmprCtrlMin.Location = New System.Drawing.Point(17, 45)
        Me.tbZone1TmprCtrlMin.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tbZone1TmprCtrlMin.Maximum = maxTemp
        Me.tbZone1TmprCtrlMin.Minimum = minTemp
        Me.tbZone1TmprCtrlMin.Name = "tbZone1TmprCtrlMin"
        Me.tbZone1TmprCtrlMin.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbZone1TmprCtrlMin.Size = New System.Drawing.Size(45, 400)
        Me.tbZone1TmprCtrlMin.TabIndex = 249
        Me.tbZone1TmprCtrlMin.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'limMinTemp1
        '
        Me.limMinTemp1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.limMinTemp1.Location = New System.Drawing.Point(17, 22)
        Me.limMinTemp1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.limMinTemp1.MaxLength = 3
        Me.limMinTemp1.Name = "limMinTemp1"
        Me.limMinTemp1.Size = New System.Drawing.Size(45, 22)
        Me.limMinTemp1.TabIndex = 261
        Me.limMinTemp1.Text = "0"
        Me.limMinTemp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnChange
        '
        Me.btnChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnChange.Location = New System.Drawing.Point(14, 433)
        Me.btnChange.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(92, 55)
        Me.btnChange.TabIndex = 214
        Me.btnChange.Text = "Изменить (добавить)"
        Me.btnChange.UseVisualStyleBackColor = True
        '
        'tcTime
        '
        Me.tcTime.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tcTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tcTime.Controls.Add(Me.Label19)
        Me.tcTime.Controls.Add(Me.Label18)
        Me.tcTime.Controls.Add(Me.Panel3)
        Me.tcTime.Controls.Add(Me.Panel2)
        Me.tcTime.Location = New System.Drawing.Point(4, 25)
        Me.tcTime.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tcTime.Name = "tcTime"
        Me.tcTime.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tcTime.Size = New System.Drawing.Size(1062, 571)
        Me.tcTime.TabIndex = 7
        Me.tcTime.Text = "Время и смс"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label19.Location = New System.Drawing.Point(58, 24)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(222, 16)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "Установка времени прибора"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label18.Location = New System.Drawing.Point(606, 27)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(248, 16)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "Задание имени зоны (текст смс)"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.okSMSTEXT)
        Me.Panel3.Controls.Add(Me.lbTextSMS)
        Me.Panel3.Controls.Add(Me.newTextSMS)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.numZoneSelect)
        Me.Panel3.Location = New System.Drawing.Point(581, 55)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(444, 251)
        Me.Panel3.TabIndex = 16
        '
        'okSMSTEXT
        '
        Me.okSMSTEXT.Location = New System.Drawing.Point(274, 41)
        Me.okSMSTEXT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.okSMSTEXT.Name = "okSMSTEXT"
        Me.okSMSTEXT.Size = New System.Drawing.Size(126, 58)
        Me.okSMSTEXT.TabIndex = 21
        Me.okSMSTEXT.Text = "Применить"
        Me.okSMSTEXT.UseVisualStyleBackColor = True
        '
        'lbTextSMS
        '
        Me.lbTextSMS.AutoSize = True
        Me.lbTextSMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbTextSMS.Location = New System.Drawing.Point(31, 147)
        Me.lbTextSMS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbTextSMS.Name = "lbTextSMS"
        Me.lbTextSMS.Size = New System.Drawing.Size(369, 16)
        Me.lbTextSMS.TabIndex = 20
        Me.lbTextSMS.Text = "Введите новое значение текста смс (sms) для зоны №1"
        '
        'newTextSMS
        '
        Me.newTextSMS.BackColor = System.Drawing.SystemColors.Control
        Me.newTextSMS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.newTextSMS.Location = New System.Drawing.Point(34, 177)
        Me.newTextSMS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.newTextSMS.MaxLength = 12
        Me.newTextSMS.Name = "newTextSMS"
        Me.newTextSMS.Size = New System.Drawing.Size(366, 22)
        Me.newTextSMS.TabIndex = 19
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label16.Location = New System.Drawing.Point(31, 47)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(87, 16)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Номер зоны"
        '
        'numZoneSelect
        '
        Me.numZoneSelect.BackColor = System.Drawing.SystemColors.Control
        Me.numZoneSelect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numZoneSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.numZoneSelect.Location = New System.Drawing.Point(34, 68)
        Me.numZoneSelect.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numZoneSelect.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.numZoneSelect.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numZoneSelect.Name = "numZoneSelect"
        Me.numZoneSelect.Size = New System.Drawing.Size(126, 29)
        Me.numZoneSelect.TabIndex = 0
        Me.numZoneSelect.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numZoneSelect.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.lblbCurrentTime)
        Me.Panel2.Controls.Add(Me.lbCurrentTime)
        Me.Panel2.Controls.Add(Me.lbTimeDevice)
        Me.Panel2.Controls.Add(Me.setTimeDevice)
        Me.Panel2.Location = New System.Drawing.Point(33, 55)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(505, 251)
        Me.Panel2.TabIndex = 15
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label17.Location = New System.Drawing.Point(31, 21)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(108, 16)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "Текущее время"
        '
        'lblbCurrentTime
        '
        Me.lblbCurrentTime.AutoSize = True
        Me.lblbCurrentTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblbCurrentTime.Location = New System.Drawing.Point(33, 133)
        Me.lblbCurrentTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblbCurrentTime.Name = "lblbCurrentTime"
        Me.lblbCurrentTime.Size = New System.Drawing.Size(213, 16)
        Me.lblbCurrentTime.TabIndex = 18
        Me.lblbCurrentTime.Text = "Установленное время прибора"
        '
        'lbCurrentTime
        '
        Me.lbCurrentTime.AutoSize = True
        Me.lbCurrentTime.BackColor = System.Drawing.SystemColors.Control
        Me.lbCurrentTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCurrentTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbCurrentTime.Location = New System.Drawing.Point(34, 42)
        Me.lbCurrentTime.Margin = New System.Windows.Forms.Padding(0)
        Me.lbCurrentTime.MinimumSize = New System.Drawing.Size(284, 57)
        Me.lbCurrentTime.Name = "lbCurrentTime"
        Me.lbCurrentTime.Size = New System.Drawing.Size(284, 57)
        Me.lbCurrentTime.TabIndex = 17
        Me.lbCurrentTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbTimeDevice
        '
        Me.lbTimeDevice.AutoSize = True
        Me.lbTimeDevice.BackColor = System.Drawing.SystemColors.Control
        Me.lbTimeDevice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTimeDevice.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbTimeDevice.Location = New System.Drawing.Point(34, 158)
        Me.lbTimeDevice.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTimeDevice.MinimumSize = New System.Drawing.Size(284, 57)
        Me.lbTimeDevice.Name = "lbTimeDevice"
        Me.lbTimeDevice.Size = New System.Drawing.Size(284, 57)
        Me.lbTimeDevice.TabIndex = 16
        Me.lbTimeDevice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'setTimeDevice
        '
        Me.setTimeDevice.Location = New System.Drawing.Point(351, 41)
        Me.setTimeDevice.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.setTimeDevice.Name = "setTimeDevice"
        Me.setTimeDevice.Size = New System.Drawing.Size(126, 58)
        Me.setTimeDevice.TabIndex = 15
        Me.setTimeDevice.Text = "Задать время прибора"
        Me.setTimeDevice.UseVisualStyleBackColor = True
        '
        'tcParamZon
        '
        Me.tcParamZon.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tcParamZon.Controls.Add(Me.wndSAVEtxt)
        Me.tcParamZon.Location = New System.Drawing.Point(4, 25)
        Me.tcParamZon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tcParamZon.Name = "tcParamZon"
        Me.tcParamZon.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tcParamZon.Size = New System.Drawing.Size(1062, 571)
        Me.tcParamZon.TabIndex = 8
        Me.tcParamZon.Text = "Конфигурация"
        Me.tcParamZon.UseVisualStyleBackColor = True
        '
        'wndSAVEtxt
        '
        Me.wndSAVEtxt.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wndSAVEtxt.BackColor = System.Drawing.SystemColors.ControlLight
        Me.wndSAVEtxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.wndSAVEtxt.ContextMenuStrip = Me.ContextMenuStripForConfig
        Me.wndSAVEtxt.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.wndSAVEtxt.Location = New System.Drawing.Point(-4, 0)
        Me.wndSAVEtxt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.wndSAVEtxt.Name = "wndSAVEtxt"
        Me.wndSAVEtxt.ReadOnly = True
        Me.wndSAVEtxt.Size = New System.Drawing.Size(1064, 569)
        Me.wndSAVEtxt.TabIndex = 12
        Me.wndSAVEtxt.Text = ""
        Me.wndSAVEtxt.WordWrap = False
        '
        'ContextMenuStripForConfig
        '
        Me.ContextMenuStripForConfig.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.ContextMenuStripForConfig.Name = "ContextMenuStripForRichEditMy"
        Me.ContextMenuStripForConfig.Size = New System.Drawing.Size(140, 26)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(139, 22)
        Me.ToolStripMenuItem1.Text = "Копировать"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 651)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(2, 0, 21, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1212, 22)
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(274, 17)
        Me.ToolStripStatusLabel1.Text = "Конфигуратор ВС-ПК Вектор-АР GSM (c) ZALRARIA"
        '
        'codeTelCall
        '
        Me.codeTelCall.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.codeTelCall.Frozen = True
        Me.codeTelCall.HeaderText = "КодТелефонаДозвона"
        Me.codeTelCall.Name = "codeTelCall"
        Me.codeTelCall.ReadOnly = True
        Me.codeTelCall.Visible = False
        '
        'number
        '
        Me.number.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.number.DefaultCellStyle = DataGridViewCellStyle6
        Me.number.Frozen = True
        Me.number.HeaderText = "№"
        Me.number.MinimumWidth = 25
        Me.number.Name = "number"
        Me.number.ReadOnly = True
        Me.number.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.number.ToolTipText = "Порядковый номер"
        Me.number.Width = 25
        '
        'numberTel
        '
        Me.numberTel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.NullValue = Nothing
        Me.numberTel.DefaultCellStyle = DataGridViewCellStyle7
        Me.numberTel.Frozen = True
        Me.numberTel.HeaderText = "Номер телефона"
        Me.numberTel.MaxInputLength = maxLengthTelefWDiv
        Me.numberTel.MinimumWidth = 140
        Me.numberTel.Name = "numberTel"
        Me.numberTel.ReadOnly = True
        Me.numberTel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.numberTel.ToolTipText = "Номер телефона с префиксом "
        Me.numberTel.Width = 140
        '
        'Group1
        '
        Me.Group1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Group1.DefaultCellStyle = DataGridViewCellStyle8
        Me.Group1.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.Group1.Frozen = True
        Me.Group1.HeaderText = "Гр.1"
        Me.Group1.Items.AddRange(New Object() {"S", "V", "W", "-"})
        Me.Group1.MinimumWidth = 42
        Me.Group1.Name = "Group1"
        Me.Group1.ReadOnly = True
        Me.Group1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Group1.ToolTipText = "Группа - «Постановка на охрану, снятие с охраны»"
        Me.Group1.Width = 42
        '
        'Group2
        '
        Me.Group2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Group2.DefaultCellStyle = DataGridViewCellStyle9
        Me.Group2.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.Group2.Frozen = True
        Me.Group2.HeaderText = "Гр.2"
        Me.Group2.Items.AddRange(New Object() {"S", "V", "W", "-"})
        Me.Group2.MinimumWidth = 42
        Me.Group2.Name = "Group2"
        Me.Group2.ReadOnly = True
        Me.Group2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Group2.ToolTipText = "Группа - «Тревожная»"
        Me.Group2.Width = 42
        '
        'Group3
        '
        Me.Group3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Group3.DefaultCellStyle = DataGridViewCellStyle10
        Me.Group3.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.Group3.Frozen = True
        Me.Group3.HeaderText = "Гр.3"
        Me.Group3.Items.AddRange(New Object() {"S", "V", "W", "-"})
        Me.Group3.MinimumWidth = 42
        Me.Group3.Name = "Group3"
        Me.Group3.ReadOnly = True
        Me.Group3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Group3.ToolTipText = "Группа - «Пожарная»"
        Me.Group3.Width = 42
        '
        'Group4
        '
        Me.Group4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Group4.DefaultCellStyle = DataGridViewCellStyle11
        Me.Group4.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.Group4.Frozen = True
        Me.Group4.HeaderText = "Гр.4"
        Me.Group4.Items.AddRange(New Object() {"S", "V", "W", "-"})
        Me.Group4.MinimumWidth = 42
        Me.Group4.Name = "Group4"
        Me.Group4.ReadOnly = True
        Me.Group4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Group4.ToolTipText = "Группа - «Нарушение»"
        Me.Group4.Width = 42
        '
        'Group5
        '
        Me.Group5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Group5.DefaultCellStyle = DataGridViewCellStyle12
        Me.Group5.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.Group5.Frozen = True
        Me.Group5.HeaderText = "Гр.5"
        Me.Group5.Items.AddRange(New Object() {"S", "V", "W", "-"})
        Me.Group5.MinimumWidth = 42
        Me.Group5.Name = "Group5"
        Me.Group5.ReadOnly = True
        Me.Group5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Group5.ToolTipText = "Группа - «Техническая »"
        Me.Group5.Width = 42
        '
        'Group6
        '
        Me.Group6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Group6.DefaultCellStyle = DataGridViewCellStyle13
        Me.Group6.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.Group6.Frozen = True
        Me.Group6.HeaderText = "Гр.6"
        Me.Group6.Items.AddRange(New Object() {"S", "V", "W", "-"})
        Me.Group6.MinimumWidth = 42
        Me.Group6.Name = "Group6"
        Me.Group6.ReadOnly = True
        Me.Group6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Group6.ToolTipText = "Группа - «Питание»"
        Me.Group6.Width = 42
        '
        'Group7
        '
        Me.Group7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Group7.DefaultCellStyle = DataGridViewCellStyle2
        Me.Group7.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.Group7.Frozen = True
        Me.Group7.HeaderText = "Гр.7"
        Me.Group7.Items.AddRange(New Object() {"S", "V", "W", "-"})
        Me.Group7.MinimumWidth = 42
        Me.Group7.Name = "Group7"
        Me.Group7.ReadOnly = True
        Me.Group7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Group7.ToolTipText = "Группа - «Неисправности РУ»"
        Me.Group7.Width = 42
        '
        'Group8
        '
        Me.Group8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Group8.DefaultCellStyle = DataGridViewCellStyle3
        Me.Group8.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.Group8.Frozen = True
        Me.Group8.HeaderText = "Гр.8"
        Me.Group8.Items.AddRange(New Object() {"S", "-"})
        Me.Group8.MinimumWidth = 42
        Me.Group8.Name = "Group8"
        Me.Group8.ReadOnly = True
        Me.Group8.ToolTipText = "Группа - «Ответы на запросы »"
        Me.Group8.Width = 42
        '
        'ProlongationTelCall
        '
        Me.ProlongationTelCall.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ProlongationTelCall.Frozen = True
        Me.ProlongationTelCall.HeaderText = "Обяз. доставка"
        Me.ProlongationTelCall.MinimumWidth = 40
        Me.ProlongationTelCall.Name = "ProlongationTelCall"
        Me.ProlongationTelCall.ReadOnly = True
        Me.ProlongationTelCall.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ProlongationTelCall.ToolTipText = "Продолжать или нет дозвон"
        Me.ProlongationTelCall.Width = 70
        '
        'numZone
        '
        Me.numZone.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.numZone.DefaultCellStyle = DataGridViewCellStyle4
        Me.numZone.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.numZone.HeaderText = "№зоны"
        Me.numZone.Items.AddRange(New Object() {"-", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.numZone.MinimumWidth = 40
        Me.numZone.Name = "numZone"
        Me.numZone.ReadOnly = True
        Me.numZone.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.numZone.ToolTipText = "№зоны - зона срабатывание на которой события, приведет к звонку на указанный теле" & _
    "фон."
        Me.numZone.Width = 68
        '
        'abonent
        '
        Me.abonent.HeaderText = "Абонент"
        Me.abonent.MaxInputLength = 100
        Me.abonent.MinimumWidth = 40
        Me.abonent.Name = "abonent"
        Me.abonent.ReadOnly = True
        Me.abonent.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.abonent.ToolTipText = "'Кому' или 'куда' звонить"
        Me.abonent.Visible = False
        '
        'onPult
        '
        Me.onPult.HeaderText = "На пульт"
        Me.onPult.Name = "onPult"
        Me.onPult.ReadOnly = True
        Me.onPult.Visible = False
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(1212, 673)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.lbNumComPort)
        Me.Controls.Add(Me.bntOpenCOMPort)
        Me.Controls.Add(Me.tabControl)
        Me.Controls.Add(Me.btnRecording)
        Me.Controls.Add(Me.btnReading)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.Text = "Конфигуратор ВС-ПК Вектор-АР GSM. НПП ZALRARIA. 2014-2018 (С)"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.tpConfSys.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.tableTel_GrpEvents, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelChangeTelCall.ResumeLayout(False)
        Me.panelMoveTelCall.ResumeLayout(False)
        Me.panelAddParam.ResumeLayout(False)
        Me.panelAddParam.PerformLayout()
        Me.panelCtrlEnabled.ResumeLayout(False)
        Me.panelCtrlEnabled.PerformLayout()
        CType(Me.nud_NimDev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbCtrlEnabled2.ResumeLayout(False)
        Me.grbCtrlEnabled2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ContextMenuStripForRichEditMy.ResumeLayout(False)
        Me.tpJrnEvnt.ResumeLayout(False)
        Me.tpJrnEvnt.PerformLayout()
        Me.MainTabPage.ResumeLayout(False)
        CType(Me.pictBoxVetta50, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControl.ResumeLayout(False)
        Me.termLim.ResumeLayout(False)
        Me.termLim.PerformLayout()
        Me.gbrZoneThermostabilization.ResumeLayout(False)
        Me.gbrZoneThermostabilization.PerformLayout()
        Me.gbPeggingZoneTemprCtrl.ResumeLayout(False)
        Me.gbPeggingZoneTemprCtrl.PerformLayout()
        Me.plChoiceHeatingCooling1.ResumeLayout(False)
        Me.plChoiceHeatingCooling1.PerformLayout()
        CType(Me.tbZoneThermostabilization, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbZonaTemprCtrl.ResumeLayout(False)
        Me.gbZonaTemprCtrl.PerformLayout()
        Me.gbThermosensor2.ResumeLayout(False)
        Me.plForZoneTCtrl2.ResumeLayout(False)
        Me.plForZoneTCtrl2.PerformLayout()
        CType(Me.tbZone2TmprCtrlMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbZone2TmprCtrlMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbThermosensor3.ResumeLayout(False)
        Me.plForZoneTCtrl3.ResumeLayout(False)
        Me.plForZoneTCtrl3.PerformLayout()
        CType(Me.tbZone3TmprCtrlMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbZone3TmprCtrlMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbThermosensor1.ResumeLayout(False)
        Me.plForZoneTCtrl1.ResumeLayout(False)
        Me.plForZoneTCtrl1.PerformLayout()
        CType(Me.tbZone1TmprCtrlMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbZone1TmprCtrlMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcTime.ResumeLayout(False)
        Me.tcTime.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.numZoneSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.tcParamZon.ResumeLayout(False)
        Me.ContextMenuStripForConfig.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
