Partial Class HomeHospiceForm
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.cmbMeonheo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbKind = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtpDoctorTime2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpDoctor2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpDoctorTime1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpDoctor1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.chkDoctor2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDoctor1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.dtpNurseTime2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpNurse2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpNurseTime1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpNurse1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.chkNurse = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkProtocol = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.dtpDeathTime2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpDeath2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpDeathTime1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpDeath1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.chkDeath = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.dtpSocialTime2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpSocial2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpSocialTime1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpSocial1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.chkSocial = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.pnl간호사면허번호등록 = New System.Windows.Forms.GroupBox()
        Me.pnlMeonheo = New System.Windows.Forms.Panel()
        Me.cmbMeonheo2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.cmbMeonheo1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.pnlSisul = New System.Windows.Forms.Panel()
        Me.txtSisulName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSisulKiho = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.chkSisul = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNurses = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.gpnl0 = New System.Windows.Forms.GroupBox()
        Me.gpnl1 = New System.Windows.Forms.GroupBox()
        Me.cmbNurseMeonheo2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbNurseMeonheo1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbNurseMeonheo0 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.gpnl2 = New System.Windows.Forms.GroupBox()
        Me.gpnl3 = New System.Windows.Forms.GroupBox()
        Me.cmbSocialMeonheo2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbSocialMeonheo1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbSocialMeonheo0 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.pnl통합환자관리료 = New System.Windows.Forms.GroupBox()
        Me.chk초기평가및계획 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk통합환자관리료산정 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.pnl가정형호스피스 = New System.Windows.Forms.GroupBox()
        CType(Me.dtpDoctorTime2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDoctor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDoctorTime1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDoctor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNurseTime2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNurse2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNurseTime1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNurse1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDeathTime2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDeath2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDeathTime1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDeath1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSocialTime2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSocial2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSocialTime1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSocial1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.pnl간호사면허번호등록.SuspendLayout()
        Me.pnlMeonheo.SuspendLayout()
        Me.pnlSisul.SuspendLayout()
        Me.gpnl0.SuspendLayout()
        Me.gpnl1.SuspendLayout()
        Me.gpnl2.SuspendLayout()
        Me.gpnl3.SuspendLayout()
        Me.pnl통합환자관리료.SuspendLayout()
        Me.pnl가정형호스피스.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(92, 21)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(56, 18)
        Me.LabelX2.TabIndex = 3
        Me.LabelX2.Text = "면허종류"
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(282, 21)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(56, 18)
        Me.LabelX1.TabIndex = 2
        Me.LabelX1.Text = "면허번호"
        '
        'cmbMeonheo
        '
        Me.cmbMeonheo.DisplayMember = "Text"
        Me.cmbMeonheo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbMeonheo.DropDownWidth = 140
        Me.cmbMeonheo.FormattingEnabled = True
        Me.cmbMeonheo.ItemHeight = 15
        Me.cmbMeonheo.Location = New System.Drawing.Point(343, 18)
        Me.cmbMeonheo.Name = "cmbMeonheo"
        Me.cmbMeonheo.Size = New System.Drawing.Size(114, 21)
        Me.cmbMeonheo.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbMeonheo.TabIndex = 1
        '
        'cmbKind
        '
        Me.cmbKind.DisplayMember = "Text"
        Me.cmbKind.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbKind.FormattingEnabled = True
        Me.cmbKind.ItemHeight = 15
        Me.cmbKind.Location = New System.Drawing.Point(152, 18)
        Me.cmbKind.Name = "cmbKind"
        Me.cmbKind.Size = New System.Drawing.Size(92, 21)
        Me.cmbKind.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbKind.TabIndex = 0
        '
        'dtpDoctorTime2
        '
        '
        '
        '
        Me.dtpDoctorTime2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpDoctorTime2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDoctorTime2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpDoctorTime2.CustomFormat = "HH:mm"
        Me.dtpDoctorTime2.Enabled = False
        Me.dtpDoctorTime2.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpDoctorTime2.IsPopupCalendarOpen = False
        Me.dtpDoctorTime2.Location = New System.Drawing.Point(462, 28)
        '
        '
        '
        Me.dtpDoctorTime2.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDoctorTime2.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpDoctorTime2.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpDoctorTime2.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpDoctorTime2.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpDoctorTime2.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpDoctorTime2.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpDoctorTime2.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpDoctorTime2.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpDoctorTime2.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDoctorTime2.MonthCalendar.DisplayMonth = New Date(2017, 8, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpDoctorTime2.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpDoctorTime2.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpDoctorTime2.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpDoctorTime2.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDoctorTime2.MonthCalendar.TodayButtonVisible = True
        Me.dtpDoctorTime2.Name = "dtpDoctorTime2"
        Me.dtpDoctorTime2.Size = New System.Drawing.Size(55, 21)
        Me.dtpDoctorTime2.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpDoctorTime2.TabIndex = 91
        Me.dtpDoctorTime2.TimeSelectorTimeFormat = CType(1, DevComponents.Editors.DateTimeAdv.eTimeSelectorFormat)
        Me.dtpDoctorTime2.Value = New Date(2017, 8, 24, 11, 4, 12, 0)
        '
        'dtpDoctor2
        '
        '
        '
        '
        Me.dtpDoctor2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpDoctor2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDoctor2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpDoctor2.ButtonDropDown.Visible = True
        Me.dtpDoctor2.CustomFormat = "yyyy-MM-dd"
        Me.dtpDoctor2.Enabled = False
        Me.dtpDoctor2.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpDoctor2.IsPopupCalendarOpen = False
        Me.dtpDoctor2.Location = New System.Drawing.Point(343, 28)
        '
        '
        '
        Me.dtpDoctor2.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDoctor2.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpDoctor2.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpDoctor2.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpDoctor2.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpDoctor2.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpDoctor2.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpDoctor2.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpDoctor2.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpDoctor2.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDoctor2.MonthCalendar.DisplayMonth = New Date(2018, 8, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpDoctor2.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpDoctor2.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpDoctor2.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpDoctor2.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDoctor2.MonthCalendar.TodayButtonVisible = True
        Me.dtpDoctor2.Name = "dtpDoctor2"
        Me.dtpDoctor2.Size = New System.Drawing.Size(116, 21)
        Me.dtpDoctor2.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpDoctor2.TabIndex = 90
        '
        'dtpDoctorTime1
        '
        '
        '
        '
        Me.dtpDoctorTime1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpDoctorTime1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDoctorTime1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpDoctorTime1.CustomFormat = "HH:mm"
        Me.dtpDoctorTime1.Enabled = False
        Me.dtpDoctorTime1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpDoctorTime1.IsPopupCalendarOpen = False
        Me.dtpDoctorTime1.Location = New System.Drawing.Point(271, 28)
        '
        '
        '
        Me.dtpDoctorTime1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDoctorTime1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpDoctorTime1.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpDoctorTime1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpDoctorTime1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpDoctorTime1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpDoctorTime1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpDoctorTime1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpDoctorTime1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpDoctorTime1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDoctorTime1.MonthCalendar.DisplayMonth = New Date(2017, 8, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpDoctorTime1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpDoctorTime1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpDoctorTime1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpDoctorTime1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDoctorTime1.MonthCalendar.TodayButtonVisible = True
        Me.dtpDoctorTime1.Name = "dtpDoctorTime1"
        Me.dtpDoctorTime1.Size = New System.Drawing.Size(55, 21)
        Me.dtpDoctorTime1.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpDoctorTime1.TabIndex = 89
        Me.dtpDoctorTime1.TimeSelectorTimeFormat = CType(1, DevComponents.Editors.DateTimeAdv.eTimeSelectorFormat)
        Me.dtpDoctorTime1.Value = New Date(2017, 8, 24, 11, 4, 12, 0)
        '
        'dtpDoctor1
        '
        '
        '
        '
        Me.dtpDoctor1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpDoctor1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDoctor1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpDoctor1.ButtonDropDown.Visible = True
        Me.dtpDoctor1.CustomFormat = "yyyy-MM-dd"
        Me.dtpDoctor1.Enabled = False
        Me.dtpDoctor1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpDoctor1.IsPopupCalendarOpen = False
        Me.dtpDoctor1.Location = New System.Drawing.Point(152, 28)
        '
        '
        '
        Me.dtpDoctor1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDoctor1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpDoctor1.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpDoctor1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpDoctor1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpDoctor1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpDoctor1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpDoctor1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpDoctor1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpDoctor1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDoctor1.MonthCalendar.DisplayMonth = New Date(2018, 8, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpDoctor1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpDoctor1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpDoctor1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpDoctor1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDoctor1.MonthCalendar.TodayButtonVisible = True
        Me.dtpDoctor1.Name = "dtpDoctor1"
        Me.dtpDoctor1.Size = New System.Drawing.Size(116, 21)
        Me.dtpDoctor1.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpDoctor1.TabIndex = 6
        '
        'chkDoctor2
        '
        Me.chkDoctor2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkDoctor2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDoctor2.Location = New System.Drawing.Point(22, 42)
        Me.chkDoctor2.Name = "chkDoctor2"
        Me.chkDoctor2.Size = New System.Drawing.Size(121, 18)
        Me.chkDoctor2.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkDoctor2.TabIndex = 1
        Me.chkDoctor2.Text = "의사방문료(재회)"
        '
        'chkDoctor1
        '
        Me.chkDoctor1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkDoctor1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDoctor1.Location = New System.Drawing.Point(22, 20)
        Me.chkDoctor1.Name = "chkDoctor1"
        Me.chkDoctor1.Size = New System.Drawing.Size(121, 18)
        Me.chkDoctor1.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkDoctor1.TabIndex = 0
        Me.chkDoctor1.Text = "의사방문료(초회)"
        '
        'dtpNurseTime2
        '
        '
        '
        '
        Me.dtpNurseTime2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpNurseTime2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpNurseTime2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpNurseTime2.CustomFormat = "HH:mm"
        Me.dtpNurseTime2.Enabled = False
        Me.dtpNurseTime2.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpNurseTime2.IsPopupCalendarOpen = False
        Me.dtpNurseTime2.Location = New System.Drawing.Point(462, 20)
        '
        '
        '
        Me.dtpNurseTime2.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpNurseTime2.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpNurseTime2.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpNurseTime2.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpNurseTime2.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpNurseTime2.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpNurseTime2.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpNurseTime2.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpNurseTime2.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpNurseTime2.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpNurseTime2.MonthCalendar.DisplayMonth = New Date(2017, 8, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpNurseTime2.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpNurseTime2.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpNurseTime2.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpNurseTime2.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpNurseTime2.MonthCalendar.TodayButtonVisible = True
        Me.dtpNurseTime2.Name = "dtpNurseTime2"
        Me.dtpNurseTime2.Size = New System.Drawing.Size(55, 21)
        Me.dtpNurseTime2.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpNurseTime2.TabIndex = 96
        Me.dtpNurseTime2.TimeSelectorTimeFormat = CType(1, DevComponents.Editors.DateTimeAdv.eTimeSelectorFormat)
        Me.dtpNurseTime2.Value = New Date(2017, 8, 24, 11, 4, 12, 0)
        '
        'dtpNurse2
        '
        '
        '
        '
        Me.dtpNurse2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpNurse2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpNurse2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpNurse2.ButtonDropDown.Visible = True
        Me.dtpNurse2.CustomFormat = "yyyy-MM-dd"
        Me.dtpNurse2.Enabled = False
        Me.dtpNurse2.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpNurse2.IsPopupCalendarOpen = False
        Me.dtpNurse2.Location = New System.Drawing.Point(343, 20)
        '
        '
        '
        Me.dtpNurse2.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpNurse2.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpNurse2.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpNurse2.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpNurse2.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpNurse2.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpNurse2.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpNurse2.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpNurse2.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpNurse2.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpNurse2.MonthCalendar.DisplayMonth = New Date(2018, 8, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpNurse2.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpNurse2.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpNurse2.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpNurse2.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpNurse2.MonthCalendar.TodayButtonVisible = True
        Me.dtpNurse2.Name = "dtpNurse2"
        Me.dtpNurse2.Size = New System.Drawing.Size(116, 21)
        Me.dtpNurse2.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpNurse2.TabIndex = 95
        '
        'dtpNurseTime1
        '
        '
        '
        '
        Me.dtpNurseTime1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpNurseTime1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpNurseTime1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpNurseTime1.CustomFormat = "HH:mm"
        Me.dtpNurseTime1.Enabled = False
        Me.dtpNurseTime1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpNurseTime1.IsPopupCalendarOpen = False
        Me.dtpNurseTime1.Location = New System.Drawing.Point(271, 20)
        '
        '
        '
        Me.dtpNurseTime1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpNurseTime1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpNurseTime1.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpNurseTime1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpNurseTime1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpNurseTime1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpNurseTime1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpNurseTime1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpNurseTime1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpNurseTime1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpNurseTime1.MonthCalendar.DisplayMonth = New Date(2017, 8, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpNurseTime1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpNurseTime1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpNurseTime1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpNurseTime1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpNurseTime1.MonthCalendar.TodayButtonVisible = True
        Me.dtpNurseTime1.Name = "dtpNurseTime1"
        Me.dtpNurseTime1.Size = New System.Drawing.Size(55, 21)
        Me.dtpNurseTime1.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpNurseTime1.TabIndex = 94
        Me.dtpNurseTime1.TimeSelectorTimeFormat = CType(1, DevComponents.Editors.DateTimeAdv.eTimeSelectorFormat)
        Me.dtpNurseTime1.Value = New Date(2017, 8, 24, 11, 4, 12, 0)
        '
        'dtpNurse1
        '
        '
        '
        '
        Me.dtpNurse1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpNurse1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpNurse1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpNurse1.ButtonDropDown.Visible = True
        Me.dtpNurse1.CustomFormat = "yyyy-MM-dd"
        Me.dtpNurse1.Enabled = False
        Me.dtpNurse1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpNurse1.IsPopupCalendarOpen = False
        Me.dtpNurse1.Location = New System.Drawing.Point(152, 20)
        '
        '
        '
        Me.dtpNurse1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpNurse1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpNurse1.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpNurse1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpNurse1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpNurse1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpNurse1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpNurse1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpNurse1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpNurse1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpNurse1.MonthCalendar.DisplayMonth = New Date(2018, 8, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpNurse1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpNurse1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpNurse1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpNurse1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpNurse1.MonthCalendar.TodayButtonVisible = True
        Me.dtpNurse1.Name = "dtpNurse1"
        Me.dtpNurse1.Size = New System.Drawing.Size(116, 21)
        Me.dtpNurse1.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpNurse1.TabIndex = 93
        '
        'chkNurse
        '
        Me.chkNurse.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkNurse.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNurse.Location = New System.Drawing.Point(22, 20)
        Me.chkNurse.Name = "chkNurse"
        Me.chkNurse.Size = New System.Drawing.Size(121, 18)
        Me.chkNurse.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkNurse.TabIndex = 92
        Me.chkNurse.Text = "간호사방문료"
        '
        'chkProtocol
        '
        Me.chkProtocol.AutoSize = True
        Me.chkProtocol.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkProtocol.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkProtocol.Enabled = False
        Me.chkProtocol.Location = New System.Drawing.Point(152, 47)
        Me.chkProtocol.Name = "chkProtocol"
        Me.chkProtocol.Size = New System.Drawing.Size(183, 18)
        Me.chkProtocol.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkProtocol.TabIndex = 102
        Me.chkProtocol.Text = "임종돌봄 프로토콜 작성여부"
        '
        'dtpDeathTime2
        '
        '
        '
        '
        Me.dtpDeathTime2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpDeathTime2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDeathTime2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpDeathTime2.CustomFormat = "HH:mm"
        Me.dtpDeathTime2.Enabled = False
        Me.dtpDeathTime2.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpDeathTime2.IsPopupCalendarOpen = False
        Me.dtpDeathTime2.Location = New System.Drawing.Point(462, 20)
        '
        '
        '
        Me.dtpDeathTime2.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDeathTime2.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpDeathTime2.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpDeathTime2.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpDeathTime2.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpDeathTime2.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpDeathTime2.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpDeathTime2.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpDeathTime2.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpDeathTime2.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDeathTime2.MonthCalendar.DisplayMonth = New Date(2017, 8, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpDeathTime2.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpDeathTime2.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpDeathTime2.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpDeathTime2.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDeathTime2.MonthCalendar.TodayButtonVisible = True
        Me.dtpDeathTime2.Name = "dtpDeathTime2"
        Me.dtpDeathTime2.Size = New System.Drawing.Size(55, 21)
        Me.dtpDeathTime2.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpDeathTime2.TabIndex = 101
        Me.dtpDeathTime2.TimeSelectorTimeFormat = CType(1, DevComponents.Editors.DateTimeAdv.eTimeSelectorFormat)
        Me.dtpDeathTime2.Value = New Date(2017, 8, 24, 11, 4, 12, 0)
        '
        'dtpDeath2
        '
        '
        '
        '
        Me.dtpDeath2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpDeath2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDeath2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpDeath2.ButtonDropDown.Visible = True
        Me.dtpDeath2.CustomFormat = "yyyy-MM-dd"
        Me.dtpDeath2.Enabled = False
        Me.dtpDeath2.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpDeath2.IsPopupCalendarOpen = False
        Me.dtpDeath2.Location = New System.Drawing.Point(343, 20)
        '
        '
        '
        Me.dtpDeath2.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDeath2.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpDeath2.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpDeath2.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpDeath2.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpDeath2.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpDeath2.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpDeath2.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpDeath2.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpDeath2.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDeath2.MonthCalendar.DisplayMonth = New Date(2018, 8, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpDeath2.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpDeath2.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpDeath2.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpDeath2.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDeath2.MonthCalendar.TodayButtonVisible = True
        Me.dtpDeath2.Name = "dtpDeath2"
        Me.dtpDeath2.Size = New System.Drawing.Size(116, 21)
        Me.dtpDeath2.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpDeath2.TabIndex = 100
        '
        'dtpDeathTime1
        '
        '
        '
        '
        Me.dtpDeathTime1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpDeathTime1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDeathTime1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpDeathTime1.CustomFormat = "HH:mm"
        Me.dtpDeathTime1.Enabled = False
        Me.dtpDeathTime1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpDeathTime1.IsPopupCalendarOpen = False
        Me.dtpDeathTime1.Location = New System.Drawing.Point(271, 20)
        '
        '
        '
        Me.dtpDeathTime1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDeathTime1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpDeathTime1.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpDeathTime1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpDeathTime1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpDeathTime1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpDeathTime1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpDeathTime1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpDeathTime1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpDeathTime1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDeathTime1.MonthCalendar.DisplayMonth = New Date(2017, 8, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpDeathTime1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpDeathTime1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpDeathTime1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpDeathTime1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDeathTime1.MonthCalendar.TodayButtonVisible = True
        Me.dtpDeathTime1.Name = "dtpDeathTime1"
        Me.dtpDeathTime1.Size = New System.Drawing.Size(55, 21)
        Me.dtpDeathTime1.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpDeathTime1.TabIndex = 99
        Me.dtpDeathTime1.TimeSelectorTimeFormat = CType(1, DevComponents.Editors.DateTimeAdv.eTimeSelectorFormat)
        Me.dtpDeathTime1.Value = New Date(2017, 8, 24, 11, 4, 12, 0)
        '
        'dtpDeath1
        '
        '
        '
        '
        Me.dtpDeath1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpDeath1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDeath1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpDeath1.ButtonDropDown.Visible = True
        Me.dtpDeath1.CustomFormat = "yyyy-MM-dd"
        Me.dtpDeath1.Enabled = False
        Me.dtpDeath1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpDeath1.IsPopupCalendarOpen = False
        Me.dtpDeath1.Location = New System.Drawing.Point(152, 20)
        '
        '
        '
        Me.dtpDeath1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDeath1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpDeath1.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpDeath1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpDeath1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpDeath1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpDeath1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpDeath1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpDeath1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpDeath1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDeath1.MonthCalendar.DisplayMonth = New Date(2018, 8, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpDeath1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpDeath1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpDeath1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpDeath1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDeath1.MonthCalendar.TodayButtonVisible = True
        Me.dtpDeath1.Name = "dtpDeath1"
        Me.dtpDeath1.Size = New System.Drawing.Size(116, 21)
        Me.dtpDeath1.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpDeath1.TabIndex = 98
        '
        'chkDeath
        '
        Me.chkDeath.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkDeath.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDeath.Location = New System.Drawing.Point(22, 20)
        Me.chkDeath.Name = "chkDeath"
        Me.chkDeath.Size = New System.Drawing.Size(121, 18)
        Me.chkDeath.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkDeath.TabIndex = 97
        Me.chkDeath.Text = "임종가산"
        '
        'dtpSocialTime2
        '
        '
        '
        '
        Me.dtpSocialTime2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpSocialTime2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSocialTime2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpSocialTime2.CustomFormat = "HH:mm"
        Me.dtpSocialTime2.Enabled = False
        Me.dtpSocialTime2.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpSocialTime2.IsPopupCalendarOpen = False
        Me.dtpSocialTime2.Location = New System.Drawing.Point(462, 20)
        '
        '
        '
        Me.dtpSocialTime2.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSocialTime2.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpSocialTime2.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpSocialTime2.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpSocialTime2.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSocialTime2.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpSocialTime2.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpSocialTime2.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpSocialTime2.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpSocialTime2.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSocialTime2.MonthCalendar.DisplayMonth = New Date(2017, 8, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpSocialTime2.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSocialTime2.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSocialTime2.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSocialTime2.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSocialTime2.MonthCalendar.TodayButtonVisible = True
        Me.dtpSocialTime2.Name = "dtpSocialTime2"
        Me.dtpSocialTime2.Size = New System.Drawing.Size(55, 21)
        Me.dtpSocialTime2.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpSocialTime2.TabIndex = 101
        Me.dtpSocialTime2.TimeSelectorTimeFormat = CType(1, DevComponents.Editors.DateTimeAdv.eTimeSelectorFormat)
        Me.dtpSocialTime2.Value = New Date(2017, 8, 24, 11, 4, 12, 0)
        '
        'dtpSocial2
        '
        '
        '
        '
        Me.dtpSocial2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpSocial2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSocial2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpSocial2.ButtonDropDown.Visible = True
        Me.dtpSocial2.CustomFormat = "yyyy-MM-dd"
        Me.dtpSocial2.Enabled = False
        Me.dtpSocial2.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpSocial2.IsPopupCalendarOpen = False
        Me.dtpSocial2.Location = New System.Drawing.Point(343, 20)
        '
        '
        '
        Me.dtpSocial2.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSocial2.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpSocial2.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpSocial2.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpSocial2.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSocial2.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpSocial2.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpSocial2.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpSocial2.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpSocial2.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSocial2.MonthCalendar.DisplayMonth = New Date(2018, 8, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpSocial2.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSocial2.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSocial2.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSocial2.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSocial2.MonthCalendar.TodayButtonVisible = True
        Me.dtpSocial2.Name = "dtpSocial2"
        Me.dtpSocial2.Size = New System.Drawing.Size(116, 21)
        Me.dtpSocial2.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpSocial2.TabIndex = 100
        '
        'dtpSocialTime1
        '
        '
        '
        '
        Me.dtpSocialTime1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpSocialTime1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSocialTime1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpSocialTime1.CustomFormat = "HH:mm"
        Me.dtpSocialTime1.Enabled = False
        Me.dtpSocialTime1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpSocialTime1.IsPopupCalendarOpen = False
        Me.dtpSocialTime1.Location = New System.Drawing.Point(271, 20)
        '
        '
        '
        Me.dtpSocialTime1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSocialTime1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpSocialTime1.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpSocialTime1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpSocialTime1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSocialTime1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpSocialTime1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpSocialTime1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpSocialTime1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpSocialTime1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSocialTime1.MonthCalendar.DisplayMonth = New Date(2017, 8, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpSocialTime1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSocialTime1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSocialTime1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSocialTime1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSocialTime1.MonthCalendar.TodayButtonVisible = True
        Me.dtpSocialTime1.Name = "dtpSocialTime1"
        Me.dtpSocialTime1.Size = New System.Drawing.Size(55, 21)
        Me.dtpSocialTime1.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpSocialTime1.TabIndex = 99
        Me.dtpSocialTime1.TimeSelectorTimeFormat = CType(1, DevComponents.Editors.DateTimeAdv.eTimeSelectorFormat)
        Me.dtpSocialTime1.Value = New Date(2017, 8, 24, 11, 4, 12, 0)
        '
        'dtpSocial1
        '
        '
        '
        '
        Me.dtpSocial1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpSocial1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSocial1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpSocial1.ButtonDropDown.Visible = True
        Me.dtpSocial1.CustomFormat = "yyyy-MM-dd"
        Me.dtpSocial1.Enabled = False
        Me.dtpSocial1.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpSocial1.IsPopupCalendarOpen = False
        Me.dtpSocial1.Location = New System.Drawing.Point(152, 20)
        '
        '
        '
        Me.dtpSocial1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSocial1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpSocial1.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpSocial1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpSocial1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSocial1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpSocial1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpSocial1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpSocial1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpSocial1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSocial1.MonthCalendar.DisplayMonth = New Date(2018, 8, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpSocial1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSocial1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSocial1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSocial1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSocial1.MonthCalendar.TodayButtonVisible = True
        Me.dtpSocial1.Name = "dtpSocial1"
        Me.dtpSocial1.Size = New System.Drawing.Size(116, 21)
        Me.dtpSocial1.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpSocial1.TabIndex = 98
        '
        'chkSocial
        '
        Me.chkSocial.AutoSize = True
        Me.chkSocial.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkSocial.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkSocial.Location = New System.Drawing.Point(22, 21)
        Me.chkSocial.Name = "chkSocial"
        Me.chkSocial.Size = New System.Drawing.Size(129, 18)
        Me.chkSocial.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkSocial.TabIndex = 97
        Me.chkSocial.Text = "사회복지사 방문료"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(498, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.cmdExit.Size = New System.Drawing.Size(70, 31)
        Me.cmdExit.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdExit.Symbol = ChrW(&HF00C)
        Me.cmdExit.SymbolColor = System.Drawing.Color.RoyalBlue
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 49
        Me.cmdExit.Text = "확인"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(572, 38)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 50
        '
        'pnl간호사면허번호등록
        '
        Me.pnl간호사면허번호등록.Controls.Add(Me.pnlMeonheo)
        Me.pnl간호사면허번호등록.Controls.Add(Me.pnlSisul)
        Me.pnl간호사면허번호등록.Controls.Add(Me.chkSisul)
        Me.pnl간호사면허번호등록.Controls.Add(Me.chkNurses)
        Me.pnl간호사면허번호등록.Controls.Add(Me.LabelX2)
        Me.pnl간호사면허번호등록.Controls.Add(Me.LabelX1)
        Me.pnl간호사면허번호등록.Controls.Add(Me.cmbKind)
        Me.pnl간호사면허번호등록.Controls.Add(Me.cmbMeonheo)
        Me.pnl간호사면허번호등록.Location = New System.Drawing.Point(559, 44)
        Me.pnl간호사면허번호등록.Name = "pnl간호사면허번호등록"
        Me.pnl간호사면허번호등록.Size = New System.Drawing.Size(541, 172)
        Me.pnl간호사면허번호등록.TabIndex = 54
        Me.pnl간호사면허번호등록.TabStop = False
        Me.pnl간호사면허번호등록.Text = "간호사 면허번호등록"
        '
        'pnlMeonheo
        '
        Me.pnlMeonheo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMeonheo.Controls.Add(Me.cmbMeonheo2)
        Me.pnlMeonheo.Controls.Add(Me.LabelX4)
        Me.pnlMeonheo.Controls.Add(Me.cmbMeonheo1)
        Me.pnlMeonheo.Controls.Add(Me.LabelX3)
        Me.pnlMeonheo.Location = New System.Drawing.Point(79, 73)
        Me.pnlMeonheo.Name = "pnlMeonheo"
        Me.pnlMeonheo.Size = New System.Drawing.Size(403, 31)
        Me.pnlMeonheo.TabIndex = 7
        Me.pnlMeonheo.Visible = False
        '
        'cmbMeonheo2
        '
        Me.cmbMeonheo2.DisplayMember = "Text"
        Me.cmbMeonheo2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbMeonheo2.DropDownWidth = 140
        Me.cmbMeonheo2.FormattingEnabled = True
        Me.cmbMeonheo2.ItemHeight = 15
        Me.cmbMeonheo2.Location = New System.Drawing.Point(263, 3)
        Me.cmbMeonheo2.Name = "cmbMeonheo2"
        Me.cmbMeonheo2.Size = New System.Drawing.Size(114, 21)
        Me.cmbMeonheo2.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbMeonheo2.TabIndex = 9
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(202, 6)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(63, 18)
        Me.LabelX4.TabIndex = 11
        Me.LabelX4.Text = "면허번호3"
        '
        'cmbMeonheo1
        '
        Me.cmbMeonheo1.DisplayMember = "Text"
        Me.cmbMeonheo1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbMeonheo1.DropDownWidth = 140
        Me.cmbMeonheo1.FormattingEnabled = True
        Me.cmbMeonheo1.ItemHeight = 15
        Me.cmbMeonheo1.Location = New System.Drawing.Point(72, 3)
        Me.cmbMeonheo1.Name = "cmbMeonheo1"
        Me.cmbMeonheo1.Size = New System.Drawing.Size(114, 21)
        Me.cmbMeonheo1.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbMeonheo1.TabIndex = 8
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(13, 6)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(63, 18)
        Me.LabelX3.TabIndex = 10
        Me.LabelX3.Text = "면허번호2"
        '
        'pnlSisul
        '
        Me.pnlSisul.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSisul.Controls.Add(Me.txtSisulName)
        Me.pnlSisul.Controls.Add(Me.txtSisulKiho)
        Me.pnlSisul.Controls.Add(Me.LinkLabel1)
        Me.pnlSisul.Location = New System.Drawing.Point(79, 134)
        Me.pnlSisul.Name = "pnlSisul"
        Me.pnlSisul.Size = New System.Drawing.Size(403, 31)
        Me.pnlSisul.TabIndex = 6
        Me.pnlSisul.Visible = False
        '
        'txtSisulName
        '
        '
        '
        '
        Me.txtSisulName.Border.Class = "TextBoxBorder"
        Me.txtSisulName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSisulName.Location = New System.Drawing.Point(153, 4)
        Me.txtSisulName.Name = "txtSisulName"
        Me.txtSisulName.PreventEnterBeep = True
        Me.txtSisulName.ReadOnly = True
        Me.txtSisulName.Size = New System.Drawing.Size(232, 21)
        Me.txtSisulName.TabIndex = 2
        '
        'txtSisulKiho
        '
        '
        '
        '
        Me.txtSisulKiho.Border.Class = "TextBoxBorder"
        Me.txtSisulKiho.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSisulKiho.Location = New System.Drawing.Point(70, 4)
        Me.txtSisulKiho.Name = "txtSisulKiho"
        Me.txtSisulKiho.PreventEnterBeep = True
        Me.txtSisulKiho.ReadOnly = True
        Me.txtSisulKiho.Size = New System.Drawing.Size(81, 21)
        Me.txtSisulKiho.TabIndex = 1
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(11, 9)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1.TabIndex = 0
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "시설기호"
        '
        'chkSisul
        '
        Me.chkSisul.AutoSize = True
        '
        '
        '
        Me.chkSisul.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkSisul.Location = New System.Drawing.Point(201, 110)
        Me.chkSisul.Name = "chkSisul"
        Me.chkSisul.Size = New System.Drawing.Size(257, 18)
        Me.chkSisul.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkSisul.TabIndex = 5
        Me.chkSisul.Text = "사회복지시설입소자에게 가정간호를 실시"
        Me.chkSisul.TextColor = System.Drawing.Color.Blue
        Me.chkSisul.Visible = False
        '
        'chkNurses
        '
        Me.chkNurses.AutoSize = True
        '
        '
        '
        Me.chkNurses.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNurses.Location = New System.Drawing.Point(201, 49)
        Me.chkNurses.Name = "chkNurses"
        Me.chkNurses.Size = New System.Drawing.Size(281, 18)
        Me.chkNurses.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkNurses.TabIndex = 4
        Me.chkNurses.Text = "2인이상 가정전문간호사 방문 (최초 방문 1회)"
        Me.chkNurses.TextColor = System.Drawing.Color.Blue
        Me.chkNurses.Visible = False
        '
        'gpnl0
        '
        Me.gpnl0.Controls.Add(Me.dtpDoctorTime2)
        Me.gpnl0.Controls.Add(Me.chkDoctor1)
        Me.gpnl0.Controls.Add(Me.dtpDoctor2)
        Me.gpnl0.Controls.Add(Me.chkDoctor2)
        Me.gpnl0.Controls.Add(Me.dtpDoctorTime1)
        Me.gpnl0.Controls.Add(Me.dtpDoctor1)
        Me.gpnl0.Location = New System.Drawing.Point(7, 20)
        Me.gpnl0.Name = "gpnl0"
        Me.gpnl0.Size = New System.Drawing.Size(528, 64)
        Me.gpnl0.TabIndex = 55
        Me.gpnl0.TabStop = False
        Me.gpnl0.Text = "의사방문료"
        '
        'gpnl1
        '
        Me.gpnl1.Controls.Add(Me.cmbNurseMeonheo2)
        Me.gpnl1.Controls.Add(Me.cmbNurseMeonheo1)
        Me.gpnl1.Controls.Add(Me.cmbNurseMeonheo0)
        Me.gpnl1.Controls.Add(Me.LabelX5)
        Me.gpnl1.Controls.Add(Me.dtpNurseTime2)
        Me.gpnl1.Controls.Add(Me.dtpNurse2)
        Me.gpnl1.Controls.Add(Me.chkNurse)
        Me.gpnl1.Controls.Add(Me.dtpNurseTime1)
        Me.gpnl1.Controls.Add(Me.dtpNurse1)
        Me.gpnl1.Location = New System.Drawing.Point(7, 90)
        Me.gpnl1.Name = "gpnl1"
        Me.gpnl1.Size = New System.Drawing.Size(528, 82)
        Me.gpnl1.TabIndex = 56
        Me.gpnl1.TabStop = False
        Me.gpnl1.Text = "간호사방문료"
        '
        'cmbNurseMeonheo2
        '
        Me.cmbNurseMeonheo2.DisplayMember = "Text"
        Me.cmbNurseMeonheo2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbNurseMeonheo2.DropDownWidth = 140
        Me.cmbNurseMeonheo2.Enabled = False
        Me.cmbNurseMeonheo2.FormattingEnabled = True
        Me.cmbNurseMeonheo2.ItemHeight = 15
        Me.cmbNurseMeonheo2.Location = New System.Drawing.Point(397, 47)
        Me.cmbNurseMeonheo2.Name = "cmbNurseMeonheo2"
        Me.cmbNurseMeonheo2.Size = New System.Drawing.Size(120, 21)
        Me.cmbNurseMeonheo2.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbNurseMeonheo2.TabIndex = 100
        '
        'cmbNurseMeonheo1
        '
        Me.cmbNurseMeonheo1.DisplayMember = "Text"
        Me.cmbNurseMeonheo1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbNurseMeonheo1.DropDownWidth = 140
        Me.cmbNurseMeonheo1.Enabled = False
        Me.cmbNurseMeonheo1.FormattingEnabled = True
        Me.cmbNurseMeonheo1.ItemHeight = 15
        Me.cmbNurseMeonheo1.Location = New System.Drawing.Point(274, 47)
        Me.cmbNurseMeonheo1.Name = "cmbNurseMeonheo1"
        Me.cmbNurseMeonheo1.Size = New System.Drawing.Size(120, 21)
        Me.cmbNurseMeonheo1.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbNurseMeonheo1.TabIndex = 99
        '
        'cmbNurseMeonheo0
        '
        Me.cmbNurseMeonheo0.DisplayMember = "Text"
        Me.cmbNurseMeonheo0.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbNurseMeonheo0.DropDownWidth = 140
        Me.cmbNurseMeonheo0.Enabled = False
        Me.cmbNurseMeonheo0.FormattingEnabled = True
        Me.cmbNurseMeonheo0.ItemHeight = 15
        Me.cmbNurseMeonheo0.Location = New System.Drawing.Point(152, 47)
        Me.cmbNurseMeonheo0.Name = "cmbNurseMeonheo0"
        Me.cmbNurseMeonheo0.Size = New System.Drawing.Size(120, 21)
        Me.cmbNurseMeonheo0.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbNurseMeonheo0.TabIndex = 98
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(90, 50)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(56, 18)
        Me.LabelX5.TabIndex = 97
        Me.LabelX5.Text = "면허번호"
        '
        'gpnl2
        '
        Me.gpnl2.Controls.Add(Me.chkProtocol)
        Me.gpnl2.Controls.Add(Me.dtpDeath1)
        Me.gpnl2.Controls.Add(Me.dtpDeathTime2)
        Me.gpnl2.Controls.Add(Me.chkDeath)
        Me.gpnl2.Controls.Add(Me.dtpDeath2)
        Me.gpnl2.Controls.Add(Me.dtpDeathTime1)
        Me.gpnl2.Location = New System.Drawing.Point(7, 268)
        Me.gpnl2.Name = "gpnl2"
        Me.gpnl2.Size = New System.Drawing.Size(528, 68)
        Me.gpnl2.TabIndex = 57
        Me.gpnl2.TabStop = False
        Me.gpnl2.Text = "임종가산"
        '
        'gpnl3
        '
        Me.gpnl3.Controls.Add(Me.cmbSocialMeonheo2)
        Me.gpnl3.Controls.Add(Me.cmbSocialMeonheo1)
        Me.gpnl3.Controls.Add(Me.cmbSocialMeonheo0)
        Me.gpnl3.Controls.Add(Me.LabelX6)
        Me.gpnl3.Controls.Add(Me.dtpSocialTime2)
        Me.gpnl3.Controls.Add(Me.dtpSocial1)
        Me.gpnl3.Controls.Add(Me.dtpSocial2)
        Me.gpnl3.Controls.Add(Me.chkSocial)
        Me.gpnl3.Controls.Add(Me.dtpSocialTime1)
        Me.gpnl3.Location = New System.Drawing.Point(7, 178)
        Me.gpnl3.Name = "gpnl3"
        Me.gpnl3.Size = New System.Drawing.Size(528, 84)
        Me.gpnl3.TabIndex = 58
        Me.gpnl3.TabStop = False
        Me.gpnl3.Text = "사회복지사방문료"
        '
        'cmbSocialMeonheo2
        '
        Me.cmbSocialMeonheo2.DisplayMember = "Text"
        Me.cmbSocialMeonheo2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSocialMeonheo2.DropDownWidth = 140
        Me.cmbSocialMeonheo2.Enabled = False
        Me.cmbSocialMeonheo2.FormattingEnabled = True
        Me.cmbSocialMeonheo2.ItemHeight = 15
        Me.cmbSocialMeonheo2.Location = New System.Drawing.Point(397, 47)
        Me.cmbSocialMeonheo2.Name = "cmbSocialMeonheo2"
        Me.cmbSocialMeonheo2.Size = New System.Drawing.Size(120, 21)
        Me.cmbSocialMeonheo2.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbSocialMeonheo2.TabIndex = 105
        '
        'cmbSocialMeonheo1
        '
        Me.cmbSocialMeonheo1.DisplayMember = "Text"
        Me.cmbSocialMeonheo1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSocialMeonheo1.DropDownWidth = 140
        Me.cmbSocialMeonheo1.Enabled = False
        Me.cmbSocialMeonheo1.FormattingEnabled = True
        Me.cmbSocialMeonheo1.ItemHeight = 15
        Me.cmbSocialMeonheo1.Location = New System.Drawing.Point(274, 47)
        Me.cmbSocialMeonheo1.Name = "cmbSocialMeonheo1"
        Me.cmbSocialMeonheo1.Size = New System.Drawing.Size(120, 21)
        Me.cmbSocialMeonheo1.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbSocialMeonheo1.TabIndex = 104
        '
        'cmbSocialMeonheo0
        '
        Me.cmbSocialMeonheo0.DisplayMember = "Text"
        Me.cmbSocialMeonheo0.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSocialMeonheo0.DropDownWidth = 140
        Me.cmbSocialMeonheo0.Enabled = False
        Me.cmbSocialMeonheo0.FormattingEnabled = True
        Me.cmbSocialMeonheo0.ItemHeight = 15
        Me.cmbSocialMeonheo0.Location = New System.Drawing.Point(152, 47)
        Me.cmbSocialMeonheo0.Name = "cmbSocialMeonheo0"
        Me.cmbSocialMeonheo0.Size = New System.Drawing.Size(120, 21)
        Me.cmbSocialMeonheo0.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbSocialMeonheo0.TabIndex = 103
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = True
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(90, 49)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(56, 18)
        Me.LabelX6.TabIndex = 102
        Me.LabelX6.Text = "자격번호"
        '
        'pnl통합환자관리료
        '
        Me.pnl통합환자관리료.Controls.Add(Me.chk초기평가및계획)
        Me.pnl통합환자관리료.Controls.Add(Me.chk통합환자관리료산정)
        Me.pnl통합환자관리료.Location = New System.Drawing.Point(7, 342)
        Me.pnl통합환자관리료.Name = "pnl통합환자관리료"
        Me.pnl통합환자관리료.Size = New System.Drawing.Size(528, 49)
        Me.pnl통합환자관리료.TabIndex = 62
        Me.pnl통합환자관리료.TabStop = False
        Me.pnl통합환자관리료.Text = "통합환자관리료"
        Me.pnl통합환자관리료.Visible = False
        '
        'chk초기평가및계획
        '
        Me.chk초기평가및계획.AutoSize = True
        Me.chk초기평가및계획.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chk초기평가및계획.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk초기평가및계획.Enabled = False
        Me.chk초기평가및계획.Location = New System.Drawing.Point(170, 20)
        Me.chk초기평가및계획.Name = "chk초기평가및계획"
        Me.chk초기평가및계획.Size = New System.Drawing.Size(125, 18)
        Me.chk초기평가및계획.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chk초기평가및계획.TabIndex = 98
        Me.chk초기평가및계획.Text = "초기 평가 및 계획"
        '
        'chk통합환자관리료산정
        '
        Me.chk통합환자관리료산정.AutoSize = True
        Me.chk통합환자관리료산정.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chk통합환자관리료산정.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk통합환자관리료산정.Location = New System.Drawing.Point(22, 20)
        Me.chk통합환자관리료산정.Name = "chk통합환자관리료산정"
        Me.chk통합환자관리료산정.Size = New System.Drawing.Size(142, 18)
        Me.chk통합환자관리료산정.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chk통합환자관리료산정.TabIndex = 97
        Me.chk통합환자관리료산정.Text = "통합환자관리료 산정"
        '
        'pnl가정형호스피스
        '
        Me.pnl가정형호스피스.Controls.Add(Me.gpnl0)
        Me.pnl가정형호스피스.Controls.Add(Me.pnl통합환자관리료)
        Me.pnl가정형호스피스.Controls.Add(Me.gpnl1)
        Me.pnl가정형호스피스.Controls.Add(Me.gpnl2)
        Me.pnl가정형호스피스.Controls.Add(Me.gpnl3)
        Me.pnl가정형호스피스.Location = New System.Drawing.Point(12, 44)
        Me.pnl가정형호스피스.Name = "pnl가정형호스피스"
        Me.pnl가정형호스피스.Size = New System.Drawing.Size(541, 399)
        Me.pnl가정형호스피스.TabIndex = 66
        Me.pnl가정형호스피스.TabStop = False
        Me.pnl가정형호스피스.Text = "가정형호스피스"
        '
        'HomeHospiceForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(572, 448)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnl가정형호스피스)
        Me.Controls.Add(Me.pnl간호사면허번호등록)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Name = "HomeHospiceForm"
        Me.ShowIcon = False
        CType(Me.dtpDoctorTime2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDoctor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDoctorTime1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDoctor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNurseTime2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNurse2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNurseTime1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNurse1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDeathTime2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDeath2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDeathTime1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDeath1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSocialTime2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSocial2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSocialTime1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSocial1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.pnl간호사면허번호등록.ResumeLayout(False)
        Me.pnl간호사면허번호등록.PerformLayout()
        Me.pnlMeonheo.ResumeLayout(False)
        Me.pnlMeonheo.PerformLayout()
        Me.pnlSisul.ResumeLayout(False)
        Me.pnlSisul.PerformLayout()
        Me.gpnl0.ResumeLayout(False)
        Me.gpnl1.ResumeLayout(False)
        Me.gpnl1.PerformLayout()
        Me.gpnl2.ResumeLayout(False)
        Me.gpnl2.PerformLayout()
        Me.gpnl3.ResumeLayout(False)
        Me.gpnl3.PerformLayout()
        Me.pnl통합환자관리료.ResumeLayout(False)
        Me.pnl통합환자관리료.PerformLayout()
        Me.pnl가정형호스피스.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
