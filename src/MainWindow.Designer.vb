<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Hold_LC = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Measure_L = New System.Windows.Forms.RadioButton()
        Me.Measure_C = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Units_LC = New System.Windows.Forms.Label()
        Me.Temp_1 = New System.Windows.Forms.Label()
        Me.LC_Frequency = New System.Windows.Forms.Label()
        Me.LC = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Cal_Indicator = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Background_LC = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Cal = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Cal_Lk = New System.Windows.Forms.TextBox()
        Me.Cal_Ck = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Hold_F = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Tm = New System.Windows.Forms.ComboBox()
        Me.Band = New System.Windows.Forms.ComboBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Units_F = New System.Windows.Forms.Label()
        Me.Temp_2 = New System.Windows.Forms.Label()
        Me.Fpresc = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Fd = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Background_2 = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.up = New System.Windows.Forms.Button()
        Me.down = New System.Windows.Forms.Button()
        Me.Deltafii = New System.Windows.Forms.HScrollBar()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Function_DDS = New System.Windows.Forms.ComboBox()
        Me.Step_DDS = New System.Windows.Forms.ComboBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Units_DDS = New System.Windows.Forms.Label()
        Me.Temp_3 = New System.Windows.Forms.Label()
        Me.Waveform = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Fdds = New System.Windows.Forms.TextBox()
        Me.Background_3 = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.PWM_Duty_2 = New System.Windows.Forms.HScrollBar()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.D2 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ti2 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Temp_4 = New System.Windows.Forms.Label()
        Me.Units_PWM = New System.Windows.Forms.Label()
        Me.PWMPresc = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Fpwm = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Background_4 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Presc = New System.Windows.Forms.ComboBox()
        Me.PWM_Frequency = New System.Windows.Forms.HScrollBar()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.D = New System.Windows.Forms.TextBox()
        Me.PWM_Duty_1 = New System.Windows.Forms.HScrollBar()
        Me.ti = New System.Windows.Forms.TextBox()
        Me.USBConnection = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Cal_Fz = New System.Windows.Forms.TextBox()
        Me.Cal_Fk = New System.Windows.Forms.TextBox()
        Me.Cal_Ce = New System.Windows.Forms.TextBox()
        Me.C_etalon = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MeasureMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InductanceMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CapacitanceMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrequencyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DDSMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PulseGeneratorMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnManualMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EtManualMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SSTab.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.Waveform, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabPage1)
        Me.SSTab.Controls.Add(Me.TabPage2)
        Me.SSTab.Controls.Add(Me.TabPage3)
        Me.SSTab.Controls.Add(Me.TabPage4)
        resources.ApplyResources(Me.SSTab, "SSTab")
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.Hold_LC)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        '
        'Hold_LC
        '
        resources.ApplyResources(Me.Hold_LC, "Hold_LC")
        Me.Hold_LC.Name = "Hold_LC"
        Me.Hold_LC.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Measure_L)
        Me.GroupBox5.Controls.Add(Me.Measure_C)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Measure_L
        '
        resources.ApplyResources(Me.Measure_L, "Measure_L")
        Me.Measure_L.BackColor = System.Drawing.Color.Transparent
        Me.Measure_L.FlatAppearance.CheckedBackColor = System.Drawing.SystemColors.Control
        Me.Measure_L.Name = "Measure_L"
        Me.Measure_L.UseVisualStyleBackColor = False
        '
        'Measure_C
        '
        resources.ApplyResources(Me.Measure_C, "Measure_C")
        Me.Measure_C.BackColor = System.Drawing.Color.Transparent
        Me.Measure_C.Checked = True
        Me.Measure_C.FlatAppearance.CheckedBackColor = System.Drawing.SystemColors.Control
        Me.Measure_C.Name = "Measure_C"
        Me.Measure_C.TabStop = True
        Me.Measure_C.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Units_LC)
        Me.GroupBox4.Controls.Add(Me.Temp_1)
        Me.GroupBox4.Controls.Add(Me.LC_Frequency)
        Me.GroupBox4.Controls.Add(Me.LC)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Cal_Indicator)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Background_LC)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Units_LC
        '
        Me.Units_LC.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.Units_LC, "Units_LC")
        Me.Units_LC.ForeColor = System.Drawing.Color.SteelBlue
        Me.Units_LC.Name = "Units_LC"
        '
        'Temp_1
        '
        Me.Temp_1.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.Temp_1, "Temp_1")
        Me.Temp_1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Temp_1.Name = "Temp_1"
        '
        'LC_Frequency
        '
        Me.LC_Frequency.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.LC_Frequency, "LC_Frequency")
        Me.LC_Frequency.ForeColor = System.Drawing.Color.SteelBlue
        Me.LC_Frequency.Name = "LC_Frequency"
        '
        'LC
        '
        Me.LC.BackColor = System.Drawing.Color.AliceBlue
        Me.LC.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.LC, "LC")
        Me.LC.ForeColor = System.Drawing.Color.SteelBlue
        Me.LC.Name = "LC"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.AliceBlue
        Me.Label9.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label9.Name = "Label9"
        Me.Label9.UseMnemonic = False
        '
        'Cal_Indicator
        '
        Me.Cal_Indicator.BackColor = System.Drawing.Color.AliceBlue
        Me.Cal_Indicator.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cal_Indicator.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Cal_Indicator, "Cal_Indicator")
        Me.Cal_Indicator.Name = "Cal_Indicator"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BackColor = System.Drawing.Color.AliceBlue
        Me.Label7.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label7.Name = "Label7"
        Me.Label7.UseMnemonic = False
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.AliceBlue
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.Name = "Label8"
        Me.Label8.UseMnemonic = False
        '
        'Background_LC
        '
        Me.Background_LC.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.Background_LC, "Background_LC")
        Me.Background_LC.Name = "Background_LC"
        Me.Background_LC.ShortcutsEnabled = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.Cal)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.Cal_Lk)
        Me.GroupBox6.Controls.Add(Me.Cal_Ck)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Cal
        '
        Me.Cal.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Cal, "Cal")
        Me.Cal.Name = "Cal"
        Me.Cal.UseVisualStyleBackColor = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Cal_Lk
        '
        Me.Cal_Lk.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Cal_Lk, "Cal_Lk")
        Me.Cal_Lk.ForeColor = System.Drawing.Color.Black
        Me.Cal_Lk.Name = "Cal_Lk"
        '
        'Cal_Ck
        '
        Me.Cal_Ck.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Cal_Ck, "Cal_Ck")
        Me.Cal_Ck.ForeColor = System.Drawing.Color.Black
        Me.Cal_Ck.Name = "Cal_Ck"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Hold_F)
        Me.GroupBox8.Controls.Add(Me.Label13)
        Me.GroupBox8.Controls.Add(Me.Label5)
        Me.GroupBox8.Controls.Add(Me.Label4)
        Me.GroupBox8.Controls.Add(Me.Tm)
        Me.GroupBox8.Controls.Add(Me.Band)
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'Hold_F
        '
        resources.ApplyResources(Me.Hold_F, "Hold_F")
        Me.Hold_F.Name = "Hold_F"
        Me.Hold_F.UseVisualStyleBackColor = True
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Tm
        '
        Me.Tm.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Tm, "Tm")
        Me.Tm.ForeColor = System.Drawing.Color.Black
        Me.Tm.FormattingEnabled = True
        Me.Tm.Items.AddRange(New Object() {resources.GetString("Tm.Items"), resources.GetString("Tm.Items1"), resources.GetString("Tm.Items2"), resources.GetString("Tm.Items3"), resources.GetString("Tm.Items4")})
        Me.Tm.Name = "Tm"
        '
        'Band
        '
        Me.Band.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Band, "Band")
        Me.Band.ForeColor = System.Drawing.Color.Black
        Me.Band.FormattingEnabled = True
        Me.Band.Items.AddRange(New Object() {resources.GetString("Band.Items"), resources.GetString("Band.Items1"), resources.GetString("Band.Items2"), resources.GetString("Band.Items3"), resources.GetString("Band.Items4")})
        Me.Band.Name = "Band"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Units_F)
        Me.GroupBox7.Controls.Add(Me.Temp_2)
        Me.GroupBox7.Controls.Add(Me.Fpresc)
        Me.GroupBox7.Controls.Add(Me.Label31)
        Me.GroupBox7.Controls.Add(Me.Fd)
        Me.GroupBox7.Controls.Add(Me.Label30)
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.Background_2)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'Units_F
        '
        Me.Units_F.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.Units_F, "Units_F")
        Me.Units_F.ForeColor = System.Drawing.Color.SteelBlue
        Me.Units_F.Name = "Units_F"
        '
        'Temp_2
        '
        Me.Temp_2.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.Temp_2, "Temp_2")
        Me.Temp_2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Temp_2.Name = "Temp_2"
        '
        'Fpresc
        '
        Me.Fpresc.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.Fpresc, "Fpresc")
        Me.Fpresc.ForeColor = System.Drawing.Color.SteelBlue
        Me.Fpresc.Name = "Fpresc"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label31.Name = "Label31"
        '
        'Fd
        '
        Me.Fd.BackColor = System.Drawing.Color.AliceBlue
        Me.Fd.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.Fd, "Fd")
        Me.Fd.ForeColor = System.Drawing.Color.SteelBlue
        Me.Fd.Name = "Fd"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label30.Name = "Label30"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BackColor = System.Drawing.Color.AliceBlue
        Me.Label10.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label10.Name = "Label10"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.Color.AliceBlue
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Name = "Label11"
        '
        'Background_2
        '
        Me.Background_2.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.Background_2, "Background_2")
        Me.Background_2.Name = "Background_2"
        Me.Background_2.ShortcutsEnabled = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.GroupBox10)
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label6)
        Me.GroupBox10.Controls.Add(Me.up)
        Me.GroupBox10.Controls.Add(Me.down)
        Me.GroupBox10.Controls.Add(Me.Deltafii)
        Me.GroupBox10.Controls.Add(Me.Label15)
        Me.GroupBox10.Controls.Add(Me.Label14)
        Me.GroupBox10.Controls.Add(Me.Function_DDS)
        Me.GroupBox10.Controls.Add(Me.Step_DDS)
        resources.ApplyResources(Me.GroupBox10, "GroupBox10")
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabStop = False
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'up
        '
        resources.ApplyResources(Me.up, "up")
        Me.up.Name = "up"
        Me.up.UseVisualStyleBackColor = True
        '
        'down
        '
        resources.ApplyResources(Me.down, "down")
        Me.down.Name = "down"
        Me.down.UseVisualStyleBackColor = True
        '
        'Deltafii
        '
        resources.ApplyResources(Me.Deltafii, "Deltafii")
        Me.Deltafii.Maximum = 32767
        Me.Deltafii.Name = "Deltafii"
        Me.Deltafii.Value = 16000
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'Function_DDS
        '
        Me.Function_DDS.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Function_DDS, "Function_DDS")
        Me.Function_DDS.ForeColor = System.Drawing.Color.Black
        Me.Function_DDS.FormattingEnabled = True
        Me.Function_DDS.Items.AddRange(New Object() {resources.GetString("Function_DDS.Items"), resources.GetString("Function_DDS.Items1"), resources.GetString("Function_DDS.Items2"), resources.GetString("Function_DDS.Items3")})
        Me.Function_DDS.Name = "Function_DDS"
        '
        'Step_DDS
        '
        Me.Step_DDS.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Step_DDS, "Step_DDS")
        Me.Step_DDS.ForeColor = System.Drawing.Color.Black
        Me.Step_DDS.FormattingEnabled = True
        Me.Step_DDS.Items.AddRange(New Object() {resources.GetString("Step_DDS.Items"), resources.GetString("Step_DDS.Items1"), resources.GetString("Step_DDS.Items2"), resources.GetString("Step_DDS.Items3"), resources.GetString("Step_DDS.Items4"), resources.GetString("Step_DDS.Items5")})
        Me.Step_DDS.Name = "Step_DDS"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.Units_DDS)
        Me.GroupBox9.Controls.Add(Me.Temp_3)
        Me.GroupBox9.Controls.Add(Me.Waveform)
        Me.GroupBox9.Controls.Add(Me.Label16)
        Me.GroupBox9.Controls.Add(Me.Label17)
        Me.GroupBox9.Controls.Add(Me.Fdds)
        Me.GroupBox9.Controls.Add(Me.Background_3)
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabStop = False
        '
        'Units_DDS
        '
        Me.Units_DDS.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.Units_DDS, "Units_DDS")
        Me.Units_DDS.ForeColor = System.Drawing.Color.SteelBlue
        Me.Units_DDS.Name = "Units_DDS"
        '
        'Temp_3
        '
        Me.Temp_3.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.Temp_3, "Temp_3")
        Me.Temp_3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Temp_3.Name = "Temp_3"
        '
        'Waveform
        '
        Me.Waveform.BackColor = System.Drawing.Color.AliceBlue
        Me.Waveform.Image = Global.SmartLab.My.Resources.Resources.sine
        resources.ApplyResources(Me.Waveform, "Waveform")
        Me.Waveform.InitialImage = Nothing
        Me.Waveform.Name = "Waveform"
        Me.Waveform.TabStop = False
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.BackColor = System.Drawing.Color.AliceBlue
        Me.Label16.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label16.Name = "Label16"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.BackColor = System.Drawing.Color.AliceBlue
        Me.Label17.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label17.Name = "Label17"
        '
        'Fdds
        '
        Me.Fdds.BackColor = System.Drawing.Color.AliceBlue
        Me.Fdds.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.Fdds, "Fdds")
        Me.Fdds.ForeColor = System.Drawing.Color.SteelBlue
        Me.Fdds.Name = "Fdds"
        '
        'Background_3
        '
        Me.Background_3.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.Background_3, "Background_3")
        Me.Background_3.Name = "Background_3"
        Me.Background_3.ShortcutsEnabled = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.GroupBox11)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.PWM_Duty_2)
        Me.GroupBox11.Controls.Add(Me.Label22)
        Me.GroupBox11.Controls.Add(Me.Label20)
        Me.GroupBox11.Controls.Add(Me.D2)
        Me.GroupBox11.Controls.Add(Me.Label29)
        Me.GroupBox11.Controls.Add(Me.Label21)
        Me.GroupBox11.Controls.Add(Me.ti2)
        Me.GroupBox11.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.GroupBox11, "GroupBox11")
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.TabStop = False
        '
        'PWM_Duty_2
        '
        resources.ApplyResources(Me.PWM_Duty_2, "PWM_Duty_2")
        Me.PWM_Duty_2.LargeChange = 1
        Me.PWM_Duty_2.Maximum = 400
        Me.PWM_Duty_2.Name = "PWM_Duty_2"
        Me.PWM_Duty_2.Value = 268
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Name = "Label22"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'D2
        '
        Me.D2.BackColor = System.Drawing.Color.GhostWhite
        resources.ApplyResources(Me.D2, "D2")
        Me.D2.Name = "D2"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Name = "Label29"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'ti2
        '
        Me.ti2.BackColor = System.Drawing.Color.GhostWhite
        resources.ApplyResources(Me.ti2, "ti2")
        Me.ti2.Name = "ti2"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Temp_4)
        Me.GroupBox1.Controls.Add(Me.Units_PWM)
        Me.GroupBox1.Controls.Add(Me.PWMPresc)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Fpwm)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Background_4)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Temp_4
        '
        Me.Temp_4.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.Temp_4, "Temp_4")
        Me.Temp_4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Temp_4.Name = "Temp_4"
        '
        'Units_PWM
        '
        Me.Units_PWM.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.Units_PWM, "Units_PWM")
        Me.Units_PWM.ForeColor = System.Drawing.Color.SteelBlue
        Me.Units_PWM.Name = "Units_PWM"
        '
        'PWMPresc
        '
        Me.PWMPresc.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.PWMPresc, "PWMPresc")
        Me.PWMPresc.ForeColor = System.Drawing.Color.SteelBlue
        Me.PWMPresc.Name = "PWMPresc"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label33.Name = "Label33"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label34.Name = "Label34"
        '
        'Fpwm
        '
        Me.Fpwm.BackColor = System.Drawing.Color.AliceBlue
        Me.Fpwm.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.Fpwm, "Fpwm")
        Me.Fpwm.ForeColor = System.Drawing.Color.SteelBlue
        Me.Fpwm.Name = "Fpwm"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.BackColor = System.Drawing.Color.AliceBlue
        Me.Label19.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label19.Name = "Label19"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.BackColor = System.Drawing.Color.AliceBlue
        Me.Label18.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label18.Name = "Label18"
        '
        'Background_4
        '
        Me.Background_4.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.Background_4, "Background_4")
        Me.Background_4.Name = "Background_4"
        Me.Background_4.ShortcutsEnabled = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Presc)
        Me.GroupBox2.Controls.Add(Me.PWM_Frequency)
        Me.GroupBox2.Controls.Add(Me.Label23)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'Presc
        '
        Me.Presc.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Presc, "Presc")
        Me.Presc.ForeColor = System.Drawing.Color.Black
        Me.Presc.FormattingEnabled = True
        Me.Presc.Items.AddRange(New Object() {resources.GetString("Presc.Items"), resources.GetString("Presc.Items1"), resources.GetString("Presc.Items2")})
        Me.Presc.Name = "Presc"
        '
        'PWM_Frequency
        '
        resources.ApplyResources(Me.PWM_Frequency, "PWM_Frequency")
        Me.PWM_Frequency.LargeChange = 8
        Me.PWM_Frequency.Maximum = 262
        Me.PWM_Frequency.Name = "PWM_Frequency"
        Me.PWM_Frequency.Value = 156
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.D)
        Me.GroupBox3.Controls.Add(Me.PWM_Duty_1)
        Me.GroupBox3.Controls.Add(Me.ti)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Name = "Label28"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Name = "Label27"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'D
        '
        Me.D.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.D, "D")
        Me.D.Name = "D"
        Me.D.Tag = "D"
        '
        'PWM_Duty_1
        '
        resources.ApplyResources(Me.PWM_Duty_1, "PWM_Duty_1")
        Me.PWM_Duty_1.LargeChange = 1
        Me.PWM_Duty_1.Maximum = 400
        Me.PWM_Duty_1.Name = "PWM_Duty_1"
        Me.PWM_Duty_1.Value = 201
        '
        'ti
        '
        Me.ti.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.ti, "ti")
        Me.ti.Name = "ti"
        '
        'USBConnection
        '
        Me.USBConnection.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Me.USBConnection, "USBConnection")
        Me.USBConnection.ForeColor = System.Drawing.SystemColors.Window
        Me.USBConnection.Name = "USBConnection"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 200
        '
        'Cal_Fz
        '
        resources.ApplyResources(Me.Cal_Fz, "Cal_Fz")
        Me.Cal_Fz.Name = "Cal_Fz"
        '
        'Cal_Fk
        '
        resources.ApplyResources(Me.Cal_Fk, "Cal_Fk")
        Me.Cal_Fk.Name = "Cal_Fk"
        '
        'Cal_Ce
        '
        resources.ApplyResources(Me.Cal_Ce, "Cal_Ce")
        Me.Cal_Ce.Name = "Cal_Ce"
        '
        'C_etalon
        '
        resources.ApplyResources(Me.C_etalon, "C_etalon")
        Me.C_etalon.Name = "C_etalon"
        Me.C_etalon.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MeasureMenuItem, Me.EditToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'MeasureMenuItem
        '
        Me.MeasureMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InductanceMenuItem, Me.CapacitanceMenuItem, Me.FrequencyMenuItem, Me.ExitMenuItem})
        Me.MeasureMenuItem.Name = "MeasureMenuItem"
        resources.ApplyResources(Me.MeasureMenuItem, "MeasureMenuItem")
        '
        'InductanceMenuItem
        '
        Me.InductanceMenuItem.Image = Global.SmartLab.My.Resources.Resources.tab
        Me.InductanceMenuItem.Name = "InductanceMenuItem"
        resources.ApplyResources(Me.InductanceMenuItem, "InductanceMenuItem")
        '
        'CapacitanceMenuItem
        '
        Me.CapacitanceMenuItem.Image = Global.SmartLab.My.Resources.Resources.tab
        Me.CapacitanceMenuItem.Name = "CapacitanceMenuItem"
        resources.ApplyResources(Me.CapacitanceMenuItem, "CapacitanceMenuItem")
        '
        'FrequencyMenuItem
        '
        Me.FrequencyMenuItem.Image = Global.SmartLab.My.Resources.Resources.mix_audio
        Me.FrequencyMenuItem.Name = "FrequencyMenuItem"
        resources.ApplyResources(Me.FrequencyMenuItem, "FrequencyMenuItem")
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Image = Global.SmartLab.My.Resources.Resources._exit
        Me.ExitMenuItem.Name = "ExitMenuItem"
        resources.ApplyResources(Me.ExitMenuItem, "ExitMenuItem")
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyMenuItem, Me.PasteMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        resources.ApplyResources(Me.EditToolStripMenuItem, "EditToolStripMenuItem")
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Image = Global.SmartLab.My.Resources.Resources.editcopy
        Me.CopyMenuItem.Name = "CopyMenuItem"
        resources.ApplyResources(Me.CopyMenuItem, "CopyMenuItem")
        '
        'PasteMenuItem
        '
        Me.PasteMenuItem.Image = Global.SmartLab.My.Resources.Resources.editpaste
        Me.PasteMenuItem.Name = "PasteMenuItem"
        resources.ApplyResources(Me.PasteMenuItem, "PasteMenuItem")
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DDSMenuItem, Me.PulseGeneratorMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        resources.ApplyResources(Me.ToolsToolStripMenuItem, "ToolsToolStripMenuItem")
        '
        'DDSMenuItem
        '
        Me.DDSMenuItem.Image = Global.SmartLab.My.Resources.Resources.funct
        Me.DDSMenuItem.Name = "DDSMenuItem"
        resources.ApplyResources(Me.DDSMenuItem, "DDSMenuItem")
        '
        'PulseGeneratorMenuItem
        '
        Me.PulseGeneratorMenuItem.Image = Global.SmartLab.My.Resources.Resources.oscilloscope
        Me.PulseGeneratorMenuItem.Name = "PulseGeneratorMenuItem"
        resources.ApplyResources(Me.PulseGeneratorMenuItem, "PulseGeneratorMenuItem")
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnManualMenuItem, Me.EtManualMenuItem, Me.AboutMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        resources.ApplyResources(Me.AboutToolStripMenuItem, "AboutToolStripMenuItem")
        '
        'EnManualMenuItem
        '
        Me.EnManualMenuItem.Image = Global.SmartLab.My.Resources.Resources.help
        Me.EnManualMenuItem.Name = "EnManualMenuItem"
        resources.ApplyResources(Me.EnManualMenuItem, "EnManualMenuItem")
        '
        'EtManualMenuItem
        '
        Me.EtManualMenuItem.Image = Global.SmartLab.My.Resources.Resources.help
        Me.EtManualMenuItem.Name = "EtManualMenuItem"
        resources.ApplyResources(Me.EtManualMenuItem, "EtManualMenuItem")
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Image = Global.SmartLab.My.Resources.Resources.info
        Me.AboutMenuItem.Name = "AboutMenuItem"
        resources.ApplyResources(Me.AboutMenuItem, "AboutMenuItem")
        '
        'Main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.C_etalon)
        Me.Controls.Add(Me.Cal_Ce)
        Me.Controls.Add(Me.Cal_Fk)
        Me.Controls.Add(Me.Cal_Fz)
        Me.Controls.Add(Me.USBConnection)
        Me.Controls.Add(Me.SSTab)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.SSTab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.Waveform, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SSTab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents USBConnection As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PWM_Frequency As System.Windows.Forms.HScrollBar
    Friend WithEvents Presc As System.Windows.Forms.ComboBox
    Friend WithEvents Fpwm As System.Windows.Forms.TextBox
    Friend WithEvents ti2 As System.Windows.Forms.TextBox
    Friend WithEvents D2 As System.Windows.Forms.TextBox
    Friend WithEvents PWM_Duty_2 As System.Windows.Forms.HScrollBar
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ti As System.Windows.Forms.TextBox
    Friend WithEvents D As System.Windows.Forms.TextBox
    Friend WithEvents PWM_Duty_1 As System.Windows.Forms.HScrollBar
    Friend WithEvents Cal_Fz As System.Windows.Forms.TextBox
    Friend WithEvents Cal_Fk As System.Windows.Forms.TextBox
    Friend WithEvents Cal_Ce As System.Windows.Forms.TextBox
    Friend WithEvents C_etalon As System.Windows.Forms.Button
    Friend WithEvents Tm As System.Windows.Forms.ComboBox
    Friend WithEvents Band As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Deltafii As System.Windows.Forms.HScrollBar
    Friend WithEvents Step_DDS As System.Windows.Forms.ComboBox
    Friend WithEvents Function_DDS As System.Windows.Forms.ComboBox
    Friend WithEvents Fdds As System.Windows.Forms.TextBox
    Friend WithEvents down As System.Windows.Forms.Button
    Friend WithEvents up As System.Windows.Forms.Button
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Fd As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MeasureMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InductanceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CapacitanceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrequencyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DDSMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PulseGeneratorMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnManualMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Cal_Lk As System.Windows.Forms.TextBox
    Friend WithEvents Measure_C As System.Windows.Forms.RadioButton
    Friend WithEvents Measure_L As System.Windows.Forms.RadioButton
    Friend WithEvents Cal_Indicator As System.Windows.Forms.TextBox
    Friend WithEvents Cal As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LC As System.Windows.Forms.TextBox
    Private WithEvents Cal_Ck As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Background_LC As System.Windows.Forms.TextBox
    Friend WithEvents Background_2 As System.Windows.Forms.TextBox
    Friend WithEvents Background_3 As System.Windows.Forms.TextBox
    Friend WithEvents Waveform As System.Windows.Forms.PictureBox
    Friend WithEvents Background_4 As System.Windows.Forms.TextBox
    Friend WithEvents Hold_LC As System.Windows.Forms.CheckBox
    Friend WithEvents Hold_F As System.Windows.Forms.CheckBox
    Friend WithEvents LC_Frequency As System.Windows.Forms.Label
    Friend WithEvents Temp_1 As System.Windows.Forms.Label
    Friend WithEvents Units_LC As System.Windows.Forms.Label
    Friend WithEvents Fpresc As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Temp_2 As System.Windows.Forms.Label
    Friend WithEvents Units_F As System.Windows.Forms.Label
    Friend WithEvents Temp_3 As System.Windows.Forms.Label
    Friend WithEvents Units_DDS As System.Windows.Forms.Label
    Friend WithEvents Units_PWM As System.Windows.Forms.Label
    Friend WithEvents PWMPresc As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Temp_4 As System.Windows.Forms.Label
    Friend WithEvents EtManualMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
