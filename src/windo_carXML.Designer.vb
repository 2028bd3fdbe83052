Partial Class windo_carXML
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(windo_carXML))
        Me.TabControlCarEditor = New System.Windows.Forms.TabControl()
        Me.Basics = New System.Windows.Forms.TabPage()
        Me.combo_anims = New System.Windows.Forms.ComboBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Evehiclename = New System.Windows.Forms.TextBox()
        Me.CBwhlsclcorrec = New System.Windows.Forms.CheckBox()
        Me.CBmaxpassen = New System.Windows.Forms.CheckBox()
        Me.btn_immuncalc = New System.Windows.Forms.Button()
        Me.btn_wheelmdl = New System.Windows.Forms.Button()
        Me.btn_extrflags = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Eimmunity = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Ewhlsclcorrec = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Ewheelscale = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Ewheelmodel = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Eextraflag = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Emaxpassen = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Ecomprule = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Evehtype = New System.Windows.Forms.TextBox()
        Me.AI = New System.Windows.Forms.TabPage()
        Me.combo_classtype = New System.Windows.Forms.ComboBox()
        Me.combo_gangid = New System.Windows.Forms.ComboBox()
        Me.CBgangid = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Eailevel = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Eaifrequ = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Colours = New System.Windows.Forms.TabPage()
        Me.Carcol16Colour_4 = New System.Windows.Forms.TextBox()
        Me.Carcol16Colour_3 = New System.Windows.Forms.TextBox()
        Me.Carcol16Colour_2 = New System.Windows.Forms.TextBox()
        Me.Carcol16Colour_1 = New System.Windows.Forms.TextBox()
        Me.Carcol15Colour_4 = New System.Windows.Forms.TextBox()
        Me.Carcol15Colour_3 = New System.Windows.Forms.TextBox()
        Me.Carcol15Colour_2 = New System.Windows.Forms.TextBox()
        Me.Carcol15Colour_1 = New System.Windows.Forms.TextBox()
        Me.Carcol14Colour_4 = New System.Windows.Forms.TextBox()
        Me.Carcol14Colour_3 = New System.Windows.Forms.TextBox()
        Me.Carcol14Colour_2 = New System.Windows.Forms.TextBox()
        Me.Carcol14Colour_1 = New System.Windows.Forms.TextBox()
        Me.Carcol13Colour_4 = New System.Windows.Forms.TextBox()
        Me.Carcol13Colour_3 = New System.Windows.Forms.TextBox()
        Me.Carcol13Colour_2 = New System.Windows.Forms.TextBox()
        Me.Carcol13Colour_1 = New System.Windows.Forms.TextBox()
        Me.Carcol12Colour_4 = New System.Windows.Forms.TextBox()
        Me.Carcol12Colour_3 = New System.Windows.Forms.TextBox()
        Me.Carcol12Colour_2 = New System.Windows.Forms.TextBox()
        Me.Carcol12Colour_1 = New System.Windows.Forms.TextBox()
        Me.Carcol11Colour_4 = New System.Windows.Forms.TextBox()
        Me.Carcol11Colour_3 = New System.Windows.Forms.TextBox()
        Me.Carcol11Colour_2 = New System.Windows.Forms.TextBox()
        Me.Carcol11Colour_1 = New System.Windows.Forms.TextBox()
        Me.Carcol10Colour_4 = New System.Windows.Forms.TextBox()
        Me.Carcol10Colour_3 = New System.Windows.Forms.TextBox()
        Me.Carcol10Colour_2 = New System.Windows.Forms.TextBox()
        Me.Carcol10Colour_1 = New System.Windows.Forms.TextBox()
        Me.Carcol9Colour_4 = New System.Windows.Forms.TextBox()
        Me.Carcol9Colour_3 = New System.Windows.Forms.TextBox()
        Me.Carcol9Colour_2 = New System.Windows.Forms.TextBox()
        Me.Carcol9Colour_1 = New System.Windows.Forms.TextBox()
        Me.Carcol8Colour_4 = New System.Windows.Forms.TextBox()
        Me.Carcol6Colour_4 = New System.Windows.Forms.TextBox()
        Me.Carcol8Colour_3 = New System.Windows.Forms.TextBox()
        Me.Carcol6Colour_3 = New System.Windows.Forms.TextBox()
        Me.Carcol8Colour_2 = New System.Windows.Forms.TextBox()
        Me.Carcol6Colour_2 = New System.Windows.Forms.TextBox()
        Me.Carcol8Colour_1 = New System.Windows.Forms.TextBox()
        Me.Carcol6Colour_1 = New System.Windows.Forms.TextBox()
        Me.Carcol7Colour_4 = New System.Windows.Forms.TextBox()
        Me.Carcol5Colour_4 = New System.Windows.Forms.TextBox()
        Me.Carcol7Colour_3 = New System.Windows.Forms.TextBox()
        Me.Carcol5Colour_3 = New System.Windows.Forms.TextBox()
        Me.Carcol7Colour_2 = New System.Windows.Forms.TextBox()
        Me.Carcol5Colour_2 = New System.Windows.Forms.TextBox()
        Me.Carcol7Colour_1 = New System.Windows.Forms.TextBox()
        Me.Carcol5Colour_1 = New System.Windows.Forms.TextBox()
        Me.Carcol4Colour_4 = New System.Windows.Forms.TextBox()
        Me.Carcol4Colour_3 = New System.Windows.Forms.TextBox()
        Me.Carcol4Colour_2 = New System.Windows.Forms.TextBox()
        Me.Carcol4Colour_1 = New System.Windows.Forms.TextBox()
        Me.Carcol3Colour_4 = New System.Windows.Forms.TextBox()
        Me.Carcol3Colour_3 = New System.Windows.Forms.TextBox()
        Me.Carcol3Colour_2 = New System.Windows.Forms.TextBox()
        Me.Carcol3Colour_1 = New System.Windows.Forms.TextBox()
        Me.Carcol2Colour_4 = New System.Windows.Forms.TextBox()
        Me.Carcol2Colour_3 = New System.Windows.Forms.TextBox()
        Me.Carcol2Colour_2 = New System.Windows.Forms.TextBox()
        Me.Carcol2Colour_1 = New System.Windows.Forms.TextBox()
        Me.btn_carcol_text0colour1toggle = New System.Windows.Forms.Button()
        Me.Carcol1Colour_4 = New System.Windows.Forms.TextBox()
        Me.Carcol1Colour_3 = New System.Windows.Forms.TextBox()
        Me.Carcol1Colour_2 = New System.Windows.Forms.TextBox()
        Me.Carcol1Colour_1 = New System.Windows.Forms.TextBox()
        Me.btn_carcol_text0colour0toggle = New System.Windows.Forms.Button()
        Me.btn_carcolchart = New System.Windows.Forms.Button()
        Me.cb_carcol16 = New System.Windows.Forms.CheckBox()
        Me.cb_carcol15 = New System.Windows.Forms.CheckBox()
        Me.cb_carcol14 = New System.Windows.Forms.CheckBox()
        Me.cb_carcol13 = New System.Windows.Forms.CheckBox()
        Me.cb_carcol12 = New System.Windows.Forms.CheckBox()
        Me.cb_carcol11 = New System.Windows.Forms.CheckBox()
        Me.cb_carcol10 = New System.Windows.Forms.CheckBox()
        Me.cb_carcol9 = New System.Windows.Forms.CheckBox()
        Me.cb_carcol8 = New System.Windows.Forms.CheckBox()
        Me.cb_carcol7 = New System.Windows.Forms.CheckBox()
        Me.cb_carcol6 = New System.Windows.Forms.CheckBox()
        Me.cb_carcol5 = New System.Windows.Forms.CheckBox()
        Me.cb_carcol4 = New System.Windows.Forms.CheckBox()
        Me.cb_carcol3 = New System.Windows.Forms.CheckBox()
        Me.cb_carcol2 = New System.Windows.Forms.CheckBox()
        Me.combo_coltyp16 = New System.Windows.Forms.ComboBox()
        Me.combo_coltyp15 = New System.Windows.Forms.ComboBox()
        Me.combo_coltyp14 = New System.Windows.Forms.ComboBox()
        Me.combo_coltyp13 = New System.Windows.Forms.ComboBox()
        Me.combo_coltyp12 = New System.Windows.Forms.ComboBox()
        Me.combo_coltyp11 = New System.Windows.Forms.ComboBox()
        Me.combo_coltyp10 = New System.Windows.Forms.ComboBox()
        Me.combo_coltyp9 = New System.Windows.Forms.ComboBox()
        Me.combo_coltyp8 = New System.Windows.Forms.ComboBox()
        Me.combo_coltyp7 = New System.Windows.Forms.ComboBox()
        Me.combo_coltyp6 = New System.Windows.Forms.ComboBox()
        Me.combo_coltyp5 = New System.Windows.Forms.ComboBox()
        Me.combo_coltyp4 = New System.Windows.Forms.ComboBox()
        Me.combo_coltyp3 = New System.Windows.Forms.ComboBox()
        Me.combo_coltyp2 = New System.Windows.Forms.ComboBox()
        Me.combo_coltyp1 = New System.Windows.Forms.ComboBox()
        Me.cb_carcol1 = New System.Windows.Forms.CheckBox()
        Me.Ecarcol16 = New System.Windows.Forms.TextBox()
        Me.Ecarcol15 = New System.Windows.Forms.TextBox()
        Me.Ecarcol14 = New System.Windows.Forms.TextBox()
        Me.Ecarcol13 = New System.Windows.Forms.TextBox()
        Me.Ecarcol12 = New System.Windows.Forms.TextBox()
        Me.Ecarcol11 = New System.Windows.Forms.TextBox()
        Me.Ecarcol10 = New System.Windows.Forms.TextBox()
        Me.Ecarcol9 = New System.Windows.Forms.TextBox()
        Me.Ecarcol8 = New System.Windows.Forms.TextBox()
        Me.Ecarcol7 = New System.Windows.Forms.TextBox()
        Me.Ecarcol6 = New System.Windows.Forms.TextBox()
        Me.Ecarcol5 = New System.Windows.Forms.TextBox()
        Me.Ecarcol4 = New System.Windows.Forms.TextBox()
        Me.Ecarcol3 = New System.Windows.Forms.TextBox()
        Me.Ecarcol2 = New System.Windows.Forms.TextBox()
        Me.Ecarcol1 = New System.Windows.Forms.TextBox()
        Me.Audio = New System.Windows.Forms.TabPage()
        Me.btn_audiosample = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Edoorsound = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Esirenfreq = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Esirensample = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Ehornfreq = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Ehornsample = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Enginnear = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Enginfar = New System.Windows.Forms.TextBox()
        Me.Handling = New System.Windows.Forms.TabPage()
        Me.handle1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btn_handflags = New System.Windows.Forms.Button()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Erearlight = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Efrontlight = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Ehandlingflag = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Ecostvalue = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Edamagemul = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Eseatoffset = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Esteerlock = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Esubmerg = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Emass = New System.Windows.Forms.TextBox()
        Me.tab2 = New System.Windows.Forms.TabPage()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.EcomassZ = New System.Windows.Forms.TextBox()
        Me.EdimenX = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.EdimenY = New System.Windows.Forms.TextBox()
        Me.EcomassY = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.EdimenZ = New System.Windows.Forms.TextBox()
        Me.EcomassX = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Engintype = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Etransmission = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Eacceleration = New System.Windows.Forms.TextBox()
        Me.Etractmulti = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Etractloss = New System.Windows.Forms.TextBox()
        Me.Emaxspeed = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Etractbias = New System.Windows.Forms.TextBox()
        Me.Enumgears = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Esuspbias = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Esuspantidive = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Esusplower = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Esuspupper = New System.Windows.Forms.TextBox()
        Me.Edeceleration = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Ebrakebias = New System.Windows.Forms.TextBox()
        Me.Esuspdamp = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.EbrakeABS = New System.Windows.Forms.TextBox()
        Me.Esuspforcelevl = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Special = New System.Windows.Forms.TabPage()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.Lights = New System.Windows.Forms.TabPage()
        Me.pol_colour2 = New System.Windows.Forms.Panel()
        Me.pol_colour1 = New System.Windows.Forms.Panel()
        Me.btn_coplight2 = New System.Windows.Forms.Button()
        Me.btn_coplight1 = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.EspecialPRz = New System.Windows.Forms.TextBox()
        Me.EspecialPRy = New System.Windows.Forms.TextBox()
        Me.EspecialPRx = New System.Windows.Forms.TextBox()
        Me.EspecialPLz = New System.Windows.Forms.TextBox()
        Me.EspecialPLy = New System.Windows.Forms.TextBox()
        Me.EspecialPLx = New System.Windows.Forms.TextBox()
        Me.EspecialPz = New System.Windows.Forms.TextBox()
        Me.EspecialPy = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.EspecialPx = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.EspecialColour2 = New System.Windows.Forms.TextBox()
        Me.EspecialColour1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.EspecialAlwaysOn = New System.Windows.Forms.ComboBox()
        Me.cb_emergnclite4 = New System.Windows.Forms.RadioButton()
        Me.cb_emergnclite3 = New System.Windows.Forms.RadioButton()
        Me.cb_emergnclite2 = New System.Windows.Forms.RadioButton()
        Me.cb_emergnclite1 = New System.Windows.Forms.RadioButton()
        Me.MenuStrip_Car = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewXMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenXMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveXMLAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAs7zToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseXMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DebugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GTADataConvertIIIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GTADataConvertSAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CarcolChartsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZVehicleBuilderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SampleXMLsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SettingsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MessinRoundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CarcolsV2HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XMLbuilderMainToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XMLBikweToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SampleXMLsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.DefaultideLineConversionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HandlingLineConvertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CarcolsLineConversionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.SevenZBuilderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SYVIROResourcesWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.updateBTN = New System.Windows.Forms.Button()
        Me.SaveFileDialogCar = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialogCar = New System.Windows.Forms.OpenFileDialog()
        Me.TabControlCarXML = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.xml_outputTXT = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.coplight_coldialog = New System.Windows.Forms.ColorDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.typeCAR_btn = New System.Windows.Forms.ToolStripDropDownButton()
        Me.typeBIKE_btn = New System.Windows.Forms.ToolStripDropDownButton()
        Me.typeBOAT_btn = New System.Windows.Forms.ToolStripDropDownButton()
        Me.typeHELI_btn = New System.Windows.Forms.ToolStripDropDownButton()
        Me.typePLANE_btn = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TabControlCarEditor.SuspendLayout()
        Me.Basics.SuspendLayout()
        Me.AI.SuspendLayout()
        Me.Colours.SuspendLayout()
        Me.Audio.SuspendLayout()
        Me.Handling.SuspendLayout()
        Me.handle1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.tab2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Special.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.Lights.SuspendLayout()
        Me.MenuStrip_Car.SuspendLayout()
        Me.TabControlCarXML.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlCarEditor
        '
        Me.TabControlCarEditor.Controls.Add(Me.Basics)
        Me.TabControlCarEditor.Controls.Add(Me.AI)
        Me.TabControlCarEditor.Controls.Add(Me.Colours)
        Me.TabControlCarEditor.Controls.Add(Me.Audio)
        Me.TabControlCarEditor.Controls.Add(Me.Handling)
        Me.TabControlCarEditor.Controls.Add(Me.Special)
        Me.TabControlCarEditor.Location = New System.Drawing.Point(12, 42)
        Me.TabControlCarEditor.Name = "TabControlCarEditor"
        Me.TabControlCarEditor.SelectedIndex = 0
        Me.TabControlCarEditor.Size = New System.Drawing.Size(297, 404)
        Me.TabControlCarEditor.TabIndex = 1
        '
        'Basics
        '
        Me.Basics.Controls.Add(Me.combo_anims)
        Me.Basics.Controls.Add(Me.Label67)
        Me.Basics.Controls.Add(Me.Evehiclename)
        Me.Basics.Controls.Add(Me.CBwhlsclcorrec)
        Me.Basics.Controls.Add(Me.CBmaxpassen)
        Me.Basics.Controls.Add(Me.btn_immuncalc)
        Me.Basics.Controls.Add(Me.btn_wheelmdl)
        Me.Basics.Controls.Add(Me.btn_extrflags)
        Me.Basics.Controls.Add(Me.Label17)
        Me.Basics.Controls.Add(Me.Eimmunity)
        Me.Basics.Controls.Add(Me.Label18)
        Me.Basics.Controls.Add(Me.Ewhlsclcorrec)
        Me.Basics.Controls.Add(Me.Label19)
        Me.Basics.Controls.Add(Me.Ewheelscale)
        Me.Basics.Controls.Add(Me.Label7)
        Me.Basics.Controls.Add(Me.Ewheelmodel)
        Me.Basics.Controls.Add(Me.Label6)
        Me.Basics.Controls.Add(Me.Eextraflag)
        Me.Basics.Controls.Add(Me.Label5)
        Me.Basics.Controls.Add(Me.Emaxpassen)
        Me.Basics.Controls.Add(Me.Label4)
        Me.Basics.Controls.Add(Me.Ecomprule)
        Me.Basics.Controls.Add(Me.Label3)
        Me.Basics.Controls.Add(Me.Label2)
        Me.Basics.Controls.Add(Me.Evehtype)
        Me.Basics.Location = New System.Drawing.Point(4, 22)
        Me.Basics.Name = "Basics"
        Me.Basics.Padding = New System.Windows.Forms.Padding(3)
        Me.Basics.Size = New System.Drawing.Size(289, 378)
        Me.Basics.TabIndex = 0
        Me.Basics.Text = "Basics"
        Me.Basics.UseVisualStyleBackColor = True
        '
        'combo_anims
        '
        Me.combo_anims.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_anims.FormattingEnabled = True
        Me.combo_anims.Items.AddRange(New Object() {"Null (Regular)", "Van", "Coach"})
        Me.combo_anims.Location = New System.Drawing.Point(138, 89)
        Me.combo_anims.Name = "combo_anims"
        Me.combo_anims.Size = New System.Drawing.Size(145, 21)
        Me.combo_anims.TabIndex = 26
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(3, 66)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(31, 13)
        Me.Label67.TabIndex = 25
        Me.Label67.Text = "Type"
        '
        'Evehiclename
        '
        Me.Evehiclename.Location = New System.Drawing.Point(138, 37)
        Me.Evehiclename.Name = "Evehiclename"
        Me.Evehiclename.Size = New System.Drawing.Size(145, 20)
        Me.Evehiclename.TabIndex = 0
        '
        'CBwhlsclcorrec
        '
        Me.CBwhlsclcorrec.AutoSize = True
        Me.CBwhlsclcorrec.Location = New System.Drawing.Point(117, 248)
        Me.CBwhlsclcorrec.Name = "CBwhlsclcorrec"
        Me.CBwhlsclcorrec.Size = New System.Drawing.Size(15, 14)
        Me.CBwhlsclcorrec.TabIndex = 23
        Me.CBwhlsclcorrec.UseVisualStyleBackColor = True
        '
        'CBmaxpassen
        '
        Me.CBmaxpassen.AutoSize = True
        Me.CBmaxpassen.Location = New System.Drawing.Point(117, 145)
        Me.CBmaxpassen.Name = "CBmaxpassen"
        Me.CBmaxpassen.Size = New System.Drawing.Size(15, 14)
        Me.CBmaxpassen.TabIndex = 22
        Me.CBmaxpassen.UseVisualStyleBackColor = True
        '
        'btn_immuncalc
        '
        Me.btn_immuncalc.Location = New System.Drawing.Point(110, 268)
        Me.btn_immuncalc.Name = "btn_immuncalc"
        Me.btn_immuncalc.Size = New System.Drawing.Size(22, 23)
        Me.btn_immuncalc.TabIndex = 21
        Me.btn_immuncalc.Text = "*"
        Me.btn_immuncalc.UseVisualStyleBackColor = True
        '
        'btn_wheelmdl
        '
        Me.btn_wheelmdl.Location = New System.Drawing.Point(110, 191)
        Me.btn_wheelmdl.Name = "btn_wheelmdl"
        Me.btn_wheelmdl.Size = New System.Drawing.Size(22, 23)
        Me.btn_wheelmdl.TabIndex = 19
        Me.btn_wheelmdl.Text = "*"
        Me.btn_wheelmdl.UseVisualStyleBackColor = True
        '
        'btn_extrflags
        '
        Me.btn_extrflags.Location = New System.Drawing.Point(110, 165)
        Me.btn_extrflags.Name = "btn_extrflags"
        Me.btn_extrflags.Size = New System.Drawing.Size(22, 23)
        Me.btn_extrflags.TabIndex = 18
        Me.btn_extrflags.Text = "*"
        Me.btn_extrflags.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(3, 274)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 13)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "Immunity"
        '
        'Eimmunity
        '
        Me.Eimmunity.Location = New System.Drawing.Point(138, 271)
        Me.Eimmunity.MaxLength = 3
        Me.Eimmunity.Name = "Eimmunity"
        Me.Eimmunity.Size = New System.Drawing.Size(145, 20)
        Me.Eimmunity.TabIndex = 16
        Me.Eimmunity.Text = "0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 248)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(119, 13)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "Wheel Scale Correction"
        '
        'Ewhlsclcorrec
        '
        Me.Ewhlsclcorrec.Location = New System.Drawing.Point(138, 245)
        Me.Ewhlsclcorrec.Name = "Ewhlsclcorrec"
        Me.Ewhlsclcorrec.Size = New System.Drawing.Size(145, 20)
        Me.Ewhlsclcorrec.TabIndex = 14
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 222)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(68, 13)
        Me.Label19.TabIndex = 13
        Me.Label19.Text = "Wheel Scale"
        '
        'Ewheelscale
        '
        Me.Ewheelscale.Location = New System.Drawing.Point(138, 219)
        Me.Ewheelscale.Name = "Ewheelscale"
        Me.Ewheelscale.Size = New System.Drawing.Size(145, 20)
        Me.Ewheelscale.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 196)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Wheel Model"
        '
        'Ewheelmodel
        '
        Me.Ewheelmodel.Location = New System.Drawing.Point(138, 193)
        Me.Ewheelmodel.Name = "Ewheelmodel"
        Me.Ewheelmodel.Size = New System.Drawing.Size(145, 20)
        Me.Ewheelmodel.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 170)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Extra Flags"
        '
        'Eextraflag
        '
        Me.Eextraflag.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.Eextraflag.Location = New System.Drawing.Point(138, 167)
        Me.Eextraflag.MaxLength = 6
        Me.Eextraflag.Name = "Eextraflag"
        Me.Eextraflag.Size = New System.Drawing.Size(145, 20)
        Me.Eextraflag.TabIndex = 8
        Me.Eextraflag.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(109, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Maximum Passengers"
        '
        'Emaxpassen
        '
        Me.Emaxpassen.Location = New System.Drawing.Point(138, 141)
        Me.Emaxpassen.Name = "Emaxpassen"
        Me.Emaxpassen.Size = New System.Drawing.Size(145, 20)
        Me.Emaxpassen.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Comp Rules"
        '
        'Ecomprule
        '
        Me.Ecomprule.Location = New System.Drawing.Point(138, 115)
        Me.Ecomprule.Name = "Ecomprule"
        Me.Ecomprule.Size = New System.Drawing.Size(145, 20)
        Me.Ecomprule.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Anims"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Vehicle Name"
        '
        'Evehtype
        '
        Me.Evehtype.Location = New System.Drawing.Point(138, 63)
        Me.Evehtype.Name = "Evehtype"
        Me.Evehtype.ReadOnly = True
        Me.Evehtype.Size = New System.Drawing.Size(145, 20)
        Me.Evehtype.TabIndex = 0
        Me.Evehtype.Text = "car"
        '
        'AI
        '
        Me.AI.Controls.Add(Me.combo_classtype)
        Me.AI.Controls.Add(Me.combo_gangid)
        Me.AI.Controls.Add(Me.CBgangid)
        Me.AI.Controls.Add(Me.Label10)
        Me.AI.Controls.Add(Me.Label11)
        Me.AI.Controls.Add(Me.Eailevel)
        Me.AI.Controls.Add(Me.Label12)
        Me.AI.Controls.Add(Me.Eaifrequ)
        Me.AI.Controls.Add(Me.Label13)
        Me.AI.Location = New System.Drawing.Point(4, 22)
        Me.AI.Name = "AI"
        Me.AI.Padding = New System.Windows.Forms.Padding(3)
        Me.AI.Size = New System.Drawing.Size(289, 378)
        Me.AI.TabIndex = 1
        Me.AI.Text = "AI"
        Me.AI.UseVisualStyleBackColor = True
        '
        'combo_classtype
        '
        Me.combo_classtype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_classtype.FormattingEnabled = True
        Me.combo_classtype.Items.AddRange(New Object() {"Ignore", "Normal", "Poor Family", "Rich Family", "Executive", "Worker", "Big", "Taxi"})
        Me.combo_classtype.Location = New System.Drawing.Point(138, 37)
        Me.combo_classtype.Name = "combo_classtype"
        Me.combo_classtype.Size = New System.Drawing.Size(145, 21)
        Me.combo_classtype.TabIndex = 28
        '
        'combo_gangid
        '
        Me.combo_gangid.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_gangid.FormattingEnabled = True
        Me.combo_gangid.Items.AddRange(New Object() {"Cubans", "Haitians", "Street Wannabe's", "Diaz's", "Security Guards", "Bikers", "Vercetti's", "Golfers"})
        Me.combo_gangid.Location = New System.Drawing.Point(138, 115)
        Me.combo_gangid.Name = "combo_gangid"
        Me.combo_gangid.Size = New System.Drawing.Size(145, 21)
        Me.combo_gangid.TabIndex = 25
        '
        'CBgangid
        '
        Me.CBgangid.AutoSize = True
        Me.CBgangid.Location = New System.Drawing.Point(117, 119)
        Me.CBgangid.Name = "CBgangid"
        Me.CBgangid.Size = New System.Drawing.Size(15, 14)
        Me.CBgangid.TabIndex = 24
        Me.CBgangid.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 118)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Gang"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 13)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "Level"
        '
        'Eailevel
        '
        Me.Eailevel.Location = New System.Drawing.Point(138, 89)
        Me.Eailevel.Name = "Eailevel"
        Me.Eailevel.Size = New System.Drawing.Size(145, 20)
        Me.Eailevel.TabIndex = 16
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 66)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 13)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Frequency"
        '
        'Eaifrequ
        '
        Me.Eaifrequ.Location = New System.Drawing.Point(138, 63)
        Me.Eaifrequ.Name = "Eaifrequ"
        Me.Eaifrequ.Size = New System.Drawing.Size(145, 20)
        Me.Eaifrequ.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 40)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Class"
        '
        'Colours
        '
        Me.Colours.AutoScroll = True
        Me.Colours.Controls.Add(Me.Carcol16Colour_4)
        Me.Colours.Controls.Add(Me.Carcol16Colour_3)
        Me.Colours.Controls.Add(Me.Carcol16Colour_2)
        Me.Colours.Controls.Add(Me.Carcol16Colour_1)
        Me.Colours.Controls.Add(Me.Carcol15Colour_4)
        Me.Colours.Controls.Add(Me.Carcol15Colour_3)
        Me.Colours.Controls.Add(Me.Carcol15Colour_2)
        Me.Colours.Controls.Add(Me.Carcol15Colour_1)
        Me.Colours.Controls.Add(Me.Carcol14Colour_4)
        Me.Colours.Controls.Add(Me.Carcol14Colour_3)
        Me.Colours.Controls.Add(Me.Carcol14Colour_2)
        Me.Colours.Controls.Add(Me.Carcol14Colour_1)
        Me.Colours.Controls.Add(Me.Carcol13Colour_4)
        Me.Colours.Controls.Add(Me.Carcol13Colour_3)
        Me.Colours.Controls.Add(Me.Carcol13Colour_2)
        Me.Colours.Controls.Add(Me.Carcol13Colour_1)
        Me.Colours.Controls.Add(Me.Carcol12Colour_4)
        Me.Colours.Controls.Add(Me.Carcol12Colour_3)
        Me.Colours.Controls.Add(Me.Carcol12Colour_2)
        Me.Colours.Controls.Add(Me.Carcol12Colour_1)
        Me.Colours.Controls.Add(Me.Carcol11Colour_4)
        Me.Colours.Controls.Add(Me.Carcol11Colour_3)
        Me.Colours.Controls.Add(Me.Carcol11Colour_2)
        Me.Colours.Controls.Add(Me.Carcol11Colour_1)
        Me.Colours.Controls.Add(Me.Carcol10Colour_4)
        Me.Colours.Controls.Add(Me.Carcol10Colour_3)
        Me.Colours.Controls.Add(Me.Carcol10Colour_2)
        Me.Colours.Controls.Add(Me.Carcol10Colour_1)
        Me.Colours.Controls.Add(Me.Carcol9Colour_4)
        Me.Colours.Controls.Add(Me.Carcol9Colour_3)
        Me.Colours.Controls.Add(Me.Carcol9Colour_2)
        Me.Colours.Controls.Add(Me.Carcol9Colour_1)
        Me.Colours.Controls.Add(Me.Carcol8Colour_4)
        Me.Colours.Controls.Add(Me.Carcol6Colour_4)
        Me.Colours.Controls.Add(Me.Carcol8Colour_3)
        Me.Colours.Controls.Add(Me.Carcol6Colour_3)
        Me.Colours.Controls.Add(Me.Carcol8Colour_2)
        Me.Colours.Controls.Add(Me.Carcol6Colour_2)
        Me.Colours.Controls.Add(Me.Carcol8Colour_1)
        Me.Colours.Controls.Add(Me.Carcol6Colour_1)
        Me.Colours.Controls.Add(Me.Carcol7Colour_4)
        Me.Colours.Controls.Add(Me.Carcol5Colour_4)
        Me.Colours.Controls.Add(Me.Carcol7Colour_3)
        Me.Colours.Controls.Add(Me.Carcol5Colour_3)
        Me.Colours.Controls.Add(Me.Carcol7Colour_2)
        Me.Colours.Controls.Add(Me.Carcol5Colour_2)
        Me.Colours.Controls.Add(Me.Carcol7Colour_1)
        Me.Colours.Controls.Add(Me.Carcol5Colour_1)
        Me.Colours.Controls.Add(Me.Carcol4Colour_4)
        Me.Colours.Controls.Add(Me.Carcol4Colour_3)
        Me.Colours.Controls.Add(Me.Carcol4Colour_2)
        Me.Colours.Controls.Add(Me.Carcol4Colour_1)
        Me.Colours.Controls.Add(Me.Carcol3Colour_4)
        Me.Colours.Controls.Add(Me.Carcol3Colour_3)
        Me.Colours.Controls.Add(Me.Carcol3Colour_2)
        Me.Colours.Controls.Add(Me.Carcol3Colour_1)
        Me.Colours.Controls.Add(Me.Carcol2Colour_4)
        Me.Colours.Controls.Add(Me.Carcol2Colour_3)
        Me.Colours.Controls.Add(Me.Carcol2Colour_2)
        Me.Colours.Controls.Add(Me.Carcol2Colour_1)
        Me.Colours.Controls.Add(Me.btn_carcol_text0colour1toggle)
        Me.Colours.Controls.Add(Me.Carcol1Colour_4)
        Me.Colours.Controls.Add(Me.Carcol1Colour_3)
        Me.Colours.Controls.Add(Me.Carcol1Colour_2)
        Me.Colours.Controls.Add(Me.Carcol1Colour_1)
        Me.Colours.Controls.Add(Me.btn_carcol_text0colour0toggle)
        Me.Colours.Controls.Add(Me.btn_carcolchart)
        Me.Colours.Controls.Add(Me.cb_carcol16)
        Me.Colours.Controls.Add(Me.cb_carcol15)
        Me.Colours.Controls.Add(Me.cb_carcol14)
        Me.Colours.Controls.Add(Me.cb_carcol13)
        Me.Colours.Controls.Add(Me.cb_carcol12)
        Me.Colours.Controls.Add(Me.cb_carcol11)
        Me.Colours.Controls.Add(Me.cb_carcol10)
        Me.Colours.Controls.Add(Me.cb_carcol9)
        Me.Colours.Controls.Add(Me.cb_carcol8)
        Me.Colours.Controls.Add(Me.cb_carcol7)
        Me.Colours.Controls.Add(Me.cb_carcol6)
        Me.Colours.Controls.Add(Me.cb_carcol5)
        Me.Colours.Controls.Add(Me.cb_carcol4)
        Me.Colours.Controls.Add(Me.cb_carcol3)
        Me.Colours.Controls.Add(Me.cb_carcol2)
        Me.Colours.Controls.Add(Me.combo_coltyp16)
        Me.Colours.Controls.Add(Me.combo_coltyp15)
        Me.Colours.Controls.Add(Me.combo_coltyp14)
        Me.Colours.Controls.Add(Me.combo_coltyp13)
        Me.Colours.Controls.Add(Me.combo_coltyp12)
        Me.Colours.Controls.Add(Me.combo_coltyp11)
        Me.Colours.Controls.Add(Me.combo_coltyp10)
        Me.Colours.Controls.Add(Me.combo_coltyp9)
        Me.Colours.Controls.Add(Me.combo_coltyp8)
        Me.Colours.Controls.Add(Me.combo_coltyp7)
        Me.Colours.Controls.Add(Me.combo_coltyp6)
        Me.Colours.Controls.Add(Me.combo_coltyp5)
        Me.Colours.Controls.Add(Me.combo_coltyp4)
        Me.Colours.Controls.Add(Me.combo_coltyp3)
        Me.Colours.Controls.Add(Me.combo_coltyp2)
        Me.Colours.Controls.Add(Me.combo_coltyp1)
        Me.Colours.Controls.Add(Me.cb_carcol1)
        Me.Colours.Controls.Add(Me.Ecarcol16)
        Me.Colours.Controls.Add(Me.Ecarcol15)
        Me.Colours.Controls.Add(Me.Ecarcol14)
        Me.Colours.Controls.Add(Me.Ecarcol13)
        Me.Colours.Controls.Add(Me.Ecarcol12)
        Me.Colours.Controls.Add(Me.Ecarcol11)
        Me.Colours.Controls.Add(Me.Ecarcol10)
        Me.Colours.Controls.Add(Me.Ecarcol9)
        Me.Colours.Controls.Add(Me.Ecarcol8)
        Me.Colours.Controls.Add(Me.Ecarcol7)
        Me.Colours.Controls.Add(Me.Ecarcol6)
        Me.Colours.Controls.Add(Me.Ecarcol5)
        Me.Colours.Controls.Add(Me.Ecarcol4)
        Me.Colours.Controls.Add(Me.Ecarcol3)
        Me.Colours.Controls.Add(Me.Ecarcol2)
        Me.Colours.Controls.Add(Me.Ecarcol1)
        Me.Colours.Location = New System.Drawing.Point(4, 22)
        Me.Colours.Name = "Colours"
        Me.Colours.Size = New System.Drawing.Size(289, 378)
        Me.Colours.TabIndex = 2
        Me.Colours.Text = "Colours"
        Me.Colours.UseVisualStyleBackColor = True
        '
        'Carcol16Colour_4
        '
        Me.Carcol16Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol16Colour_4.Enabled = False
        Me.Carcol16Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol16Colour_4.Location = New System.Drawing.Point(257, 357)
        Me.Carcol16Colour_4.Name = "Carcol16Colour_4"
        Me.Carcol16Colour_4.ReadOnly = True
        Me.Carcol16Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol16Colour_4.TabIndex = 146
        Me.Carcol16Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol16Colour_3
        '
        Me.Carcol16Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol16Colour_3.Enabled = False
        Me.Carcol16Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol16Colour_3.Location = New System.Drawing.Point(222, 357)
        Me.Carcol16Colour_3.Name = "Carcol16Colour_3"
        Me.Carcol16Colour_3.ReadOnly = True
        Me.Carcol16Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol16Colour_3.TabIndex = 145
        Me.Carcol16Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol16Colour_2
        '
        Me.Carcol16Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol16Colour_2.Enabled = False
        Me.Carcol16Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol16Colour_2.Location = New System.Drawing.Point(188, 357)
        Me.Carcol16Colour_2.Name = "Carcol16Colour_2"
        Me.Carcol16Colour_2.ReadOnly = True
        Me.Carcol16Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol16Colour_2.TabIndex = 144
        Me.Carcol16Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol16Colour_1
        '
        Me.Carcol16Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol16Colour_1.Enabled = False
        Me.Carcol16Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol16Colour_1.Location = New System.Drawing.Point(153, 357)
        Me.Carcol16Colour_1.Name = "Carcol16Colour_1"
        Me.Carcol16Colour_1.ReadOnly = True
        Me.Carcol16Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol16Colour_1.TabIndex = 143
        Me.Carcol16Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol15Colour_4
        '
        Me.Carcol15Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol15Colour_4.Enabled = False
        Me.Carcol15Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol15Colour_4.Location = New System.Drawing.Point(257, 335)
        Me.Carcol15Colour_4.Name = "Carcol15Colour_4"
        Me.Carcol15Colour_4.ReadOnly = True
        Me.Carcol15Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol15Colour_4.TabIndex = 142
        Me.Carcol15Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol15Colour_3
        '
        Me.Carcol15Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol15Colour_3.Enabled = False
        Me.Carcol15Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol15Colour_3.Location = New System.Drawing.Point(222, 335)
        Me.Carcol15Colour_3.Name = "Carcol15Colour_3"
        Me.Carcol15Colour_3.ReadOnly = True
        Me.Carcol15Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol15Colour_3.TabIndex = 141
        Me.Carcol15Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol15Colour_2
        '
        Me.Carcol15Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol15Colour_2.Enabled = False
        Me.Carcol15Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol15Colour_2.Location = New System.Drawing.Point(188, 335)
        Me.Carcol15Colour_2.Name = "Carcol15Colour_2"
        Me.Carcol15Colour_2.ReadOnly = True
        Me.Carcol15Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol15Colour_2.TabIndex = 140
        Me.Carcol15Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol15Colour_1
        '
        Me.Carcol15Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol15Colour_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Carcol15Colour_1.Enabled = False
        Me.Carcol15Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol15Colour_1.HideSelection = False
        Me.Carcol15Colour_1.Location = New System.Drawing.Point(153, 335)
        Me.Carcol15Colour_1.Name = "Carcol15Colour_1"
        Me.Carcol15Colour_1.ReadOnly = True
        Me.Carcol15Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol15Colour_1.TabIndex = 139
        Me.Carcol15Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol14Colour_4
        '
        Me.Carcol14Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol14Colour_4.Enabled = False
        Me.Carcol14Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol14Colour_4.Location = New System.Drawing.Point(257, 313)
        Me.Carcol14Colour_4.Name = "Carcol14Colour_4"
        Me.Carcol14Colour_4.ReadOnly = True
        Me.Carcol14Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol14Colour_4.TabIndex = 138
        Me.Carcol14Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol14Colour_3
        '
        Me.Carcol14Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol14Colour_3.Enabled = False
        Me.Carcol14Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol14Colour_3.Location = New System.Drawing.Point(222, 313)
        Me.Carcol14Colour_3.Name = "Carcol14Colour_3"
        Me.Carcol14Colour_3.ReadOnly = True
        Me.Carcol14Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol14Colour_3.TabIndex = 137
        Me.Carcol14Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol14Colour_2
        '
        Me.Carcol14Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol14Colour_2.Enabled = False
        Me.Carcol14Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol14Colour_2.Location = New System.Drawing.Point(188, 313)
        Me.Carcol14Colour_2.Name = "Carcol14Colour_2"
        Me.Carcol14Colour_2.ReadOnly = True
        Me.Carcol14Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol14Colour_2.TabIndex = 136
        Me.Carcol14Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol14Colour_1
        '
        Me.Carcol14Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol14Colour_1.Enabled = False
        Me.Carcol14Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol14Colour_1.Location = New System.Drawing.Point(153, 313)
        Me.Carcol14Colour_1.Name = "Carcol14Colour_1"
        Me.Carcol14Colour_1.ReadOnly = True
        Me.Carcol14Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol14Colour_1.TabIndex = 135
        Me.Carcol14Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol13Colour_4
        '
        Me.Carcol13Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol13Colour_4.Enabled = False
        Me.Carcol13Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol13Colour_4.Location = New System.Drawing.Point(257, 291)
        Me.Carcol13Colour_4.Name = "Carcol13Colour_4"
        Me.Carcol13Colour_4.ReadOnly = True
        Me.Carcol13Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol13Colour_4.TabIndex = 134
        Me.Carcol13Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol13Colour_3
        '
        Me.Carcol13Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol13Colour_3.Enabled = False
        Me.Carcol13Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol13Colour_3.Location = New System.Drawing.Point(222, 291)
        Me.Carcol13Colour_3.Name = "Carcol13Colour_3"
        Me.Carcol13Colour_3.ReadOnly = True
        Me.Carcol13Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol13Colour_3.TabIndex = 133
        Me.Carcol13Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol13Colour_2
        '
        Me.Carcol13Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol13Colour_2.Enabled = False
        Me.Carcol13Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol13Colour_2.Location = New System.Drawing.Point(188, 291)
        Me.Carcol13Colour_2.Name = "Carcol13Colour_2"
        Me.Carcol13Colour_2.ReadOnly = True
        Me.Carcol13Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol13Colour_2.TabIndex = 132
        Me.Carcol13Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol13Colour_1
        '
        Me.Carcol13Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol13Colour_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Carcol13Colour_1.Enabled = False
        Me.Carcol13Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol13Colour_1.HideSelection = False
        Me.Carcol13Colour_1.Location = New System.Drawing.Point(153, 291)
        Me.Carcol13Colour_1.Name = "Carcol13Colour_1"
        Me.Carcol13Colour_1.ReadOnly = True
        Me.Carcol13Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol13Colour_1.TabIndex = 131
        Me.Carcol13Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol12Colour_4
        '
        Me.Carcol12Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol12Colour_4.Enabled = False
        Me.Carcol12Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol12Colour_4.Location = New System.Drawing.Point(257, 269)
        Me.Carcol12Colour_4.Name = "Carcol12Colour_4"
        Me.Carcol12Colour_4.ReadOnly = True
        Me.Carcol12Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol12Colour_4.TabIndex = 130
        Me.Carcol12Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol12Colour_3
        '
        Me.Carcol12Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol12Colour_3.Enabled = False
        Me.Carcol12Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol12Colour_3.Location = New System.Drawing.Point(222, 269)
        Me.Carcol12Colour_3.Name = "Carcol12Colour_3"
        Me.Carcol12Colour_3.ReadOnly = True
        Me.Carcol12Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol12Colour_3.TabIndex = 129
        Me.Carcol12Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol12Colour_2
        '
        Me.Carcol12Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol12Colour_2.Enabled = False
        Me.Carcol12Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol12Colour_2.Location = New System.Drawing.Point(188, 269)
        Me.Carcol12Colour_2.Name = "Carcol12Colour_2"
        Me.Carcol12Colour_2.ReadOnly = True
        Me.Carcol12Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol12Colour_2.TabIndex = 128
        Me.Carcol12Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol12Colour_1
        '
        Me.Carcol12Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol12Colour_1.Enabled = False
        Me.Carcol12Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol12Colour_1.Location = New System.Drawing.Point(153, 269)
        Me.Carcol12Colour_1.Name = "Carcol12Colour_1"
        Me.Carcol12Colour_1.ReadOnly = True
        Me.Carcol12Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol12Colour_1.TabIndex = 127
        Me.Carcol12Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol11Colour_4
        '
        Me.Carcol11Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol11Colour_4.Enabled = False
        Me.Carcol11Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol11Colour_4.Location = New System.Drawing.Point(257, 247)
        Me.Carcol11Colour_4.Name = "Carcol11Colour_4"
        Me.Carcol11Colour_4.ReadOnly = True
        Me.Carcol11Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol11Colour_4.TabIndex = 126
        Me.Carcol11Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol11Colour_3
        '
        Me.Carcol11Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol11Colour_3.Enabled = False
        Me.Carcol11Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol11Colour_3.Location = New System.Drawing.Point(222, 247)
        Me.Carcol11Colour_3.Name = "Carcol11Colour_3"
        Me.Carcol11Colour_3.ReadOnly = True
        Me.Carcol11Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol11Colour_3.TabIndex = 125
        Me.Carcol11Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol11Colour_2
        '
        Me.Carcol11Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol11Colour_2.Enabled = False
        Me.Carcol11Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol11Colour_2.Location = New System.Drawing.Point(188, 247)
        Me.Carcol11Colour_2.Name = "Carcol11Colour_2"
        Me.Carcol11Colour_2.ReadOnly = True
        Me.Carcol11Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol11Colour_2.TabIndex = 124
        Me.Carcol11Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol11Colour_1
        '
        Me.Carcol11Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol11Colour_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Carcol11Colour_1.Enabled = False
        Me.Carcol11Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol11Colour_1.HideSelection = False
        Me.Carcol11Colour_1.Location = New System.Drawing.Point(153, 247)
        Me.Carcol11Colour_1.Name = "Carcol11Colour_1"
        Me.Carcol11Colour_1.ReadOnly = True
        Me.Carcol11Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol11Colour_1.TabIndex = 123
        Me.Carcol11Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol10Colour_4
        '
        Me.Carcol10Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol10Colour_4.Enabled = False
        Me.Carcol10Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol10Colour_4.Location = New System.Drawing.Point(257, 225)
        Me.Carcol10Colour_4.Name = "Carcol10Colour_4"
        Me.Carcol10Colour_4.ReadOnly = True
        Me.Carcol10Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol10Colour_4.TabIndex = 122
        Me.Carcol10Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol10Colour_3
        '
        Me.Carcol10Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol10Colour_3.Enabled = False
        Me.Carcol10Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol10Colour_3.Location = New System.Drawing.Point(222, 225)
        Me.Carcol10Colour_3.Name = "Carcol10Colour_3"
        Me.Carcol10Colour_3.ReadOnly = True
        Me.Carcol10Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol10Colour_3.TabIndex = 121
        Me.Carcol10Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol10Colour_2
        '
        Me.Carcol10Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol10Colour_2.Enabled = False
        Me.Carcol10Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol10Colour_2.Location = New System.Drawing.Point(188, 225)
        Me.Carcol10Colour_2.Name = "Carcol10Colour_2"
        Me.Carcol10Colour_2.ReadOnly = True
        Me.Carcol10Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol10Colour_2.TabIndex = 120
        Me.Carcol10Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol10Colour_1
        '
        Me.Carcol10Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol10Colour_1.Enabled = False
        Me.Carcol10Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol10Colour_1.Location = New System.Drawing.Point(153, 225)
        Me.Carcol10Colour_1.Name = "Carcol10Colour_1"
        Me.Carcol10Colour_1.ReadOnly = True
        Me.Carcol10Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol10Colour_1.TabIndex = 119
        Me.Carcol10Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol9Colour_4
        '
        Me.Carcol9Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol9Colour_4.Enabled = False
        Me.Carcol9Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol9Colour_4.Location = New System.Drawing.Point(257, 203)
        Me.Carcol9Colour_4.Name = "Carcol9Colour_4"
        Me.Carcol9Colour_4.ReadOnly = True
        Me.Carcol9Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol9Colour_4.TabIndex = 118
        Me.Carcol9Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol9Colour_3
        '
        Me.Carcol9Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol9Colour_3.Enabled = False
        Me.Carcol9Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol9Colour_3.Location = New System.Drawing.Point(222, 203)
        Me.Carcol9Colour_3.Name = "Carcol9Colour_3"
        Me.Carcol9Colour_3.ReadOnly = True
        Me.Carcol9Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol9Colour_3.TabIndex = 117
        Me.Carcol9Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol9Colour_2
        '
        Me.Carcol9Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol9Colour_2.Enabled = False
        Me.Carcol9Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol9Colour_2.Location = New System.Drawing.Point(188, 203)
        Me.Carcol9Colour_2.Name = "Carcol9Colour_2"
        Me.Carcol9Colour_2.ReadOnly = True
        Me.Carcol9Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol9Colour_2.TabIndex = 116
        Me.Carcol9Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol9Colour_1
        '
        Me.Carcol9Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol9Colour_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Carcol9Colour_1.Enabled = False
        Me.Carcol9Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol9Colour_1.HideSelection = False
        Me.Carcol9Colour_1.Location = New System.Drawing.Point(153, 203)
        Me.Carcol9Colour_1.Name = "Carcol9Colour_1"
        Me.Carcol9Colour_1.ReadOnly = True
        Me.Carcol9Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol9Colour_1.TabIndex = 115
        Me.Carcol9Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol8Colour_4
        '
        Me.Carcol8Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol8Colour_4.Enabled = False
        Me.Carcol8Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol8Colour_4.Location = New System.Drawing.Point(257, 181)
        Me.Carcol8Colour_4.Name = "Carcol8Colour_4"
        Me.Carcol8Colour_4.ReadOnly = True
        Me.Carcol8Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol8Colour_4.TabIndex = 106
        Me.Carcol8Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol6Colour_4
        '
        Me.Carcol6Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol6Colour_4.Enabled = False
        Me.Carcol6Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol6Colour_4.Location = New System.Drawing.Point(257, 137)
        Me.Carcol6Colour_4.Name = "Carcol6Colour_4"
        Me.Carcol6Colour_4.ReadOnly = True
        Me.Carcol6Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol6Colour_4.TabIndex = 114
        Me.Carcol6Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol8Colour_3
        '
        Me.Carcol8Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol8Colour_3.Enabled = False
        Me.Carcol8Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol8Colour_3.Location = New System.Drawing.Point(222, 181)
        Me.Carcol8Colour_3.Name = "Carcol8Colour_3"
        Me.Carcol8Colour_3.ReadOnly = True
        Me.Carcol8Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol8Colour_3.TabIndex = 105
        Me.Carcol8Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol6Colour_3
        '
        Me.Carcol6Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol6Colour_3.Enabled = False
        Me.Carcol6Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol6Colour_3.Location = New System.Drawing.Point(222, 137)
        Me.Carcol6Colour_3.Name = "Carcol6Colour_3"
        Me.Carcol6Colour_3.ReadOnly = True
        Me.Carcol6Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol6Colour_3.TabIndex = 113
        Me.Carcol6Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol8Colour_2
        '
        Me.Carcol8Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol8Colour_2.Enabled = False
        Me.Carcol8Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol8Colour_2.Location = New System.Drawing.Point(188, 181)
        Me.Carcol8Colour_2.Name = "Carcol8Colour_2"
        Me.Carcol8Colour_2.ReadOnly = True
        Me.Carcol8Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol8Colour_2.TabIndex = 104
        Me.Carcol8Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol6Colour_2
        '
        Me.Carcol6Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol6Colour_2.Enabled = False
        Me.Carcol6Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol6Colour_2.Location = New System.Drawing.Point(188, 137)
        Me.Carcol6Colour_2.Name = "Carcol6Colour_2"
        Me.Carcol6Colour_2.ReadOnly = True
        Me.Carcol6Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol6Colour_2.TabIndex = 112
        Me.Carcol6Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol8Colour_1
        '
        Me.Carcol8Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol8Colour_1.Enabled = False
        Me.Carcol8Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol8Colour_1.Location = New System.Drawing.Point(153, 181)
        Me.Carcol8Colour_1.Name = "Carcol8Colour_1"
        Me.Carcol8Colour_1.ReadOnly = True
        Me.Carcol8Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol8Colour_1.TabIndex = 103
        Me.Carcol8Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol6Colour_1
        '
        Me.Carcol6Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol6Colour_1.Enabled = False
        Me.Carcol6Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol6Colour_1.Location = New System.Drawing.Point(153, 137)
        Me.Carcol6Colour_1.Name = "Carcol6Colour_1"
        Me.Carcol6Colour_1.ReadOnly = True
        Me.Carcol6Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol6Colour_1.TabIndex = 111
        Me.Carcol6Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol7Colour_4
        '
        Me.Carcol7Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol7Colour_4.Enabled = False
        Me.Carcol7Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol7Colour_4.Location = New System.Drawing.Point(257, 159)
        Me.Carcol7Colour_4.Name = "Carcol7Colour_4"
        Me.Carcol7Colour_4.ReadOnly = True
        Me.Carcol7Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol7Colour_4.TabIndex = 102
        Me.Carcol7Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol5Colour_4
        '
        Me.Carcol5Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol5Colour_4.Enabled = False
        Me.Carcol5Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol5Colour_4.Location = New System.Drawing.Point(257, 115)
        Me.Carcol5Colour_4.Name = "Carcol5Colour_4"
        Me.Carcol5Colour_4.ReadOnly = True
        Me.Carcol5Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol5Colour_4.TabIndex = 110
        Me.Carcol5Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol7Colour_3
        '
        Me.Carcol7Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol7Colour_3.Enabled = False
        Me.Carcol7Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol7Colour_3.Location = New System.Drawing.Point(222, 159)
        Me.Carcol7Colour_3.Name = "Carcol7Colour_3"
        Me.Carcol7Colour_3.ReadOnly = True
        Me.Carcol7Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol7Colour_3.TabIndex = 101
        Me.Carcol7Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol5Colour_3
        '
        Me.Carcol5Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol5Colour_3.Enabled = False
        Me.Carcol5Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol5Colour_3.Location = New System.Drawing.Point(222, 115)
        Me.Carcol5Colour_3.Name = "Carcol5Colour_3"
        Me.Carcol5Colour_3.ReadOnly = True
        Me.Carcol5Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol5Colour_3.TabIndex = 109
        Me.Carcol5Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol7Colour_2
        '
        Me.Carcol7Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol7Colour_2.Enabled = False
        Me.Carcol7Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol7Colour_2.Location = New System.Drawing.Point(188, 159)
        Me.Carcol7Colour_2.Name = "Carcol7Colour_2"
        Me.Carcol7Colour_2.ReadOnly = True
        Me.Carcol7Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol7Colour_2.TabIndex = 100
        Me.Carcol7Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol5Colour_2
        '
        Me.Carcol5Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol5Colour_2.Enabled = False
        Me.Carcol5Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol5Colour_2.Location = New System.Drawing.Point(188, 115)
        Me.Carcol5Colour_2.Name = "Carcol5Colour_2"
        Me.Carcol5Colour_2.ReadOnly = True
        Me.Carcol5Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol5Colour_2.TabIndex = 108
        Me.Carcol5Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol7Colour_1
        '
        Me.Carcol7Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol7Colour_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Carcol7Colour_1.Enabled = False
        Me.Carcol7Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol7Colour_1.HideSelection = False
        Me.Carcol7Colour_1.Location = New System.Drawing.Point(153, 159)
        Me.Carcol7Colour_1.Name = "Carcol7Colour_1"
        Me.Carcol7Colour_1.ReadOnly = True
        Me.Carcol7Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol7Colour_1.TabIndex = 99
        Me.Carcol7Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol5Colour_1
        '
        Me.Carcol5Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol5Colour_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Carcol5Colour_1.Enabled = False
        Me.Carcol5Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol5Colour_1.HideSelection = False
        Me.Carcol5Colour_1.Location = New System.Drawing.Point(153, 115)
        Me.Carcol5Colour_1.Name = "Carcol5Colour_1"
        Me.Carcol5Colour_1.ReadOnly = True
        Me.Carcol5Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol5Colour_1.TabIndex = 107
        Me.Carcol5Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol4Colour_4
        '
        Me.Carcol4Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol4Colour_4.Enabled = False
        Me.Carcol4Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol4Colour_4.Location = New System.Drawing.Point(257, 93)
        Me.Carcol4Colour_4.Name = "Carcol4Colour_4"
        Me.Carcol4Colour_4.ReadOnly = True
        Me.Carcol4Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol4Colour_4.TabIndex = 106
        Me.Carcol4Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol4Colour_3
        '
        Me.Carcol4Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol4Colour_3.Enabled = False
        Me.Carcol4Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol4Colour_3.Location = New System.Drawing.Point(222, 93)
        Me.Carcol4Colour_3.Name = "Carcol4Colour_3"
        Me.Carcol4Colour_3.ReadOnly = True
        Me.Carcol4Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol4Colour_3.TabIndex = 105
        Me.Carcol4Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol4Colour_2
        '
        Me.Carcol4Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol4Colour_2.Enabled = False
        Me.Carcol4Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol4Colour_2.Location = New System.Drawing.Point(188, 93)
        Me.Carcol4Colour_2.Name = "Carcol4Colour_2"
        Me.Carcol4Colour_2.ReadOnly = True
        Me.Carcol4Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol4Colour_2.TabIndex = 104
        Me.Carcol4Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol4Colour_1
        '
        Me.Carcol4Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol4Colour_1.Enabled = False
        Me.Carcol4Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol4Colour_1.Location = New System.Drawing.Point(153, 93)
        Me.Carcol4Colour_1.Name = "Carcol4Colour_1"
        Me.Carcol4Colour_1.ReadOnly = True
        Me.Carcol4Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol4Colour_1.TabIndex = 103
        Me.Carcol4Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol3Colour_4
        '
        Me.Carcol3Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol3Colour_4.Enabled = False
        Me.Carcol3Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol3Colour_4.Location = New System.Drawing.Point(257, 71)
        Me.Carcol3Colour_4.Name = "Carcol3Colour_4"
        Me.Carcol3Colour_4.ReadOnly = True
        Me.Carcol3Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol3Colour_4.TabIndex = 102
        Me.Carcol3Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol3Colour_3
        '
        Me.Carcol3Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol3Colour_3.Enabled = False
        Me.Carcol3Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol3Colour_3.Location = New System.Drawing.Point(222, 71)
        Me.Carcol3Colour_3.Name = "Carcol3Colour_3"
        Me.Carcol3Colour_3.ReadOnly = True
        Me.Carcol3Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol3Colour_3.TabIndex = 101
        Me.Carcol3Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol3Colour_2
        '
        Me.Carcol3Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol3Colour_2.Enabled = False
        Me.Carcol3Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol3Colour_2.Location = New System.Drawing.Point(188, 71)
        Me.Carcol3Colour_2.Name = "Carcol3Colour_2"
        Me.Carcol3Colour_2.ReadOnly = True
        Me.Carcol3Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol3Colour_2.TabIndex = 100
        Me.Carcol3Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol3Colour_1
        '
        Me.Carcol3Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol3Colour_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Carcol3Colour_1.Enabled = False
        Me.Carcol3Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol3Colour_1.HideSelection = False
        Me.Carcol3Colour_1.Location = New System.Drawing.Point(153, 71)
        Me.Carcol3Colour_1.Name = "Carcol3Colour_1"
        Me.Carcol3Colour_1.ReadOnly = True
        Me.Carcol3Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol3Colour_1.TabIndex = 99
        Me.Carcol3Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol2Colour_4
        '
        Me.Carcol2Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol2Colour_4.Enabled = False
        Me.Carcol2Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol2Colour_4.Location = New System.Drawing.Point(257, 49)
        Me.Carcol2Colour_4.Name = "Carcol2Colour_4"
        Me.Carcol2Colour_4.ReadOnly = True
        Me.Carcol2Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol2Colour_4.TabIndex = 98
        Me.Carcol2Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol2Colour_3
        '
        Me.Carcol2Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol2Colour_3.Enabled = False
        Me.Carcol2Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol2Colour_3.Location = New System.Drawing.Point(222, 49)
        Me.Carcol2Colour_3.Name = "Carcol2Colour_3"
        Me.Carcol2Colour_3.ReadOnly = True
        Me.Carcol2Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol2Colour_3.TabIndex = 97
        Me.Carcol2Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol2Colour_2
        '
        Me.Carcol2Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol2Colour_2.Enabled = False
        Me.Carcol2Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol2Colour_2.Location = New System.Drawing.Point(188, 49)
        Me.Carcol2Colour_2.Name = "Carcol2Colour_2"
        Me.Carcol2Colour_2.ReadOnly = True
        Me.Carcol2Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol2Colour_2.TabIndex = 96
        Me.Carcol2Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol2Colour_1
        '
        Me.Carcol2Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol2Colour_1.Enabled = False
        Me.Carcol2Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol2Colour_1.Location = New System.Drawing.Point(153, 49)
        Me.Carcol2Colour_1.Name = "Carcol2Colour_1"
        Me.Carcol2Colour_1.ReadOnly = True
        Me.Carcol2Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol2Colour_1.TabIndex = 95
        Me.Carcol2Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_carcol_text0colour1toggle
        '
        Me.btn_carcol_text0colour1toggle.Location = New System.Drawing.Point(153, 1)
        Me.btn_carcol_text0colour1toggle.Name = "btn_carcol_text0colour1toggle"
        Me.btn_carcol_text0colour1toggle.Size = New System.Drawing.Size(130, 23)
        Me.btn_carcol_text0colour1toggle.TabIndex = 94
        Me.btn_carcol_text0colour1toggle.Text = "Manual Text Entry"
        Me.btn_carcol_text0colour1toggle.UseVisualStyleBackColor = True
        '
        'Carcol1Colour_4
        '
        Me.Carcol1Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol1Colour_4.Enabled = False
        Me.Carcol1Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol1Colour_4.Location = New System.Drawing.Point(257, 27)
        Me.Carcol1Colour_4.Name = "Carcol1Colour_4"
        Me.Carcol1Colour_4.ReadOnly = True
        Me.Carcol1Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol1Colour_4.TabIndex = 93
        Me.Carcol1Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol1Colour_3
        '
        Me.Carcol1Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol1Colour_3.Enabled = False
        Me.Carcol1Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol1Colour_3.Location = New System.Drawing.Point(222, 27)
        Me.Carcol1Colour_3.Name = "Carcol1Colour_3"
        Me.Carcol1Colour_3.ReadOnly = True
        Me.Carcol1Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol1Colour_3.TabIndex = 92
        Me.Carcol1Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol1Colour_2
        '
        Me.Carcol1Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol1Colour_2.Enabled = False
        Me.Carcol1Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol1Colour_2.Location = New System.Drawing.Point(188, 27)
        Me.Carcol1Colour_2.Name = "Carcol1Colour_2"
        Me.Carcol1Colour_2.ReadOnly = True
        Me.Carcol1Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol1Colour_2.TabIndex = 91
        Me.Carcol1Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol1Colour_1
        '
        Me.Carcol1Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol1Colour_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Carcol1Colour_1.Enabled = False
        Me.Carcol1Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Carcol1Colour_1.HideSelection = False
        Me.Carcol1Colour_1.Location = New System.Drawing.Point(153, 27)
        Me.Carcol1Colour_1.Name = "Carcol1Colour_1"
        Me.Carcol1Colour_1.ReadOnly = True
        Me.Carcol1Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol1Colour_1.TabIndex = 8
        Me.Carcol1Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_carcol_text0colour0toggle
        '
        Me.btn_carcol_text0colour0toggle.Location = New System.Drawing.Point(153, 1)
        Me.btn_carcol_text0colour0toggle.Name = "btn_carcol_text0colour0toggle"
        Me.btn_carcol_text0colour0toggle.Size = New System.Drawing.Size(130, 23)
        Me.btn_carcol_text0colour0toggle.TabIndex = 90
        Me.btn_carcol_text0colour0toggle.Text = "Toggle Colour Display"
        Me.btn_carcol_text0colour0toggle.UseVisualStyleBackColor = True
        Me.btn_carcol_text0colour0toggle.Visible = False
        '
        'btn_carcolchart
        '
        Me.btn_carcolchart.Location = New System.Drawing.Point(6, 2)
        Me.btn_carcolchart.Name = "btn_carcolchart"
        Me.btn_carcolchart.Size = New System.Drawing.Size(141, 23)
        Me.btn_carcolchart.TabIndex = 89
        Me.btn_carcolchart.Text = "Set Carcols / Charts"
        Me.btn_carcolchart.UseVisualStyleBackColor = True
        '
        'cb_carcol16
        '
        Me.cb_carcol16.AutoSize = True
        Me.cb_carcol16.Location = New System.Drawing.Point(3, 359)
        Me.cb_carcol16.Name = "cb_carcol16"
        Me.cb_carcol16.Size = New System.Drawing.Size(71, 17)
        Me.cb_carcol16.TabIndex = 88
        Me.cb_carcol16.Text = "Colour 16"
        Me.cb_carcol16.UseVisualStyleBackColor = True
        '
        'cb_carcol15
        '
        Me.cb_carcol15.AutoSize = True
        Me.cb_carcol15.Location = New System.Drawing.Point(3, 337)
        Me.cb_carcol15.Name = "cb_carcol15"
        Me.cb_carcol15.Size = New System.Drawing.Size(71, 17)
        Me.cb_carcol15.TabIndex = 87
        Me.cb_carcol15.Text = "Colour 15"
        Me.cb_carcol15.UseVisualStyleBackColor = True
        '
        'cb_carcol14
        '
        Me.cb_carcol14.AutoSize = True
        Me.cb_carcol14.Location = New System.Drawing.Point(3, 315)
        Me.cb_carcol14.Name = "cb_carcol14"
        Me.cb_carcol14.Size = New System.Drawing.Size(71, 17)
        Me.cb_carcol14.TabIndex = 86
        Me.cb_carcol14.Text = "Colour 14"
        Me.cb_carcol14.UseVisualStyleBackColor = True
        '
        'cb_carcol13
        '
        Me.cb_carcol13.AutoSize = True
        Me.cb_carcol13.Location = New System.Drawing.Point(3, 293)
        Me.cb_carcol13.Name = "cb_carcol13"
        Me.cb_carcol13.Size = New System.Drawing.Size(71, 17)
        Me.cb_carcol13.TabIndex = 85
        Me.cb_carcol13.Text = "Colour 13"
        Me.cb_carcol13.UseVisualStyleBackColor = True
        '
        'cb_carcol12
        '
        Me.cb_carcol12.AutoSize = True
        Me.cb_carcol12.Location = New System.Drawing.Point(3, 271)
        Me.cb_carcol12.Name = "cb_carcol12"
        Me.cb_carcol12.Size = New System.Drawing.Size(71, 17)
        Me.cb_carcol12.TabIndex = 84
        Me.cb_carcol12.Text = "Colour 12"
        Me.cb_carcol12.UseVisualStyleBackColor = True
        '
        'cb_carcol11
        '
        Me.cb_carcol11.AutoSize = True
        Me.cb_carcol11.Location = New System.Drawing.Point(3, 249)
        Me.cb_carcol11.Name = "cb_carcol11"
        Me.cb_carcol11.Size = New System.Drawing.Size(71, 17)
        Me.cb_carcol11.TabIndex = 83
        Me.cb_carcol11.Text = "Colour 11"
        Me.cb_carcol11.UseVisualStyleBackColor = True
        '
        'cb_carcol10
        '
        Me.cb_carcol10.AutoSize = True
        Me.cb_carcol10.Location = New System.Drawing.Point(3, 227)
        Me.cb_carcol10.Name = "cb_carcol10"
        Me.cb_carcol10.Size = New System.Drawing.Size(71, 17)
        Me.cb_carcol10.TabIndex = 82
        Me.cb_carcol10.Text = "Colour 10"
        Me.cb_carcol10.UseVisualStyleBackColor = True
        '
        'cb_carcol9
        '
        Me.cb_carcol9.AutoSize = True
        Me.cb_carcol9.Location = New System.Drawing.Point(3, 205)
        Me.cb_carcol9.Name = "cb_carcol9"
        Me.cb_carcol9.Size = New System.Drawing.Size(65, 17)
        Me.cb_carcol9.TabIndex = 81
        Me.cb_carcol9.Text = "Colour 9"
        Me.cb_carcol9.UseVisualStyleBackColor = True
        '
        'cb_carcol8
        '
        Me.cb_carcol8.AutoSize = True
        Me.cb_carcol8.Location = New System.Drawing.Point(3, 183)
        Me.cb_carcol8.Name = "cb_carcol8"
        Me.cb_carcol8.Size = New System.Drawing.Size(65, 17)
        Me.cb_carcol8.TabIndex = 80
        Me.cb_carcol8.Text = "Colour 8"
        Me.cb_carcol8.UseVisualStyleBackColor = True
        '
        'cb_carcol7
        '
        Me.cb_carcol7.AutoSize = True
        Me.cb_carcol7.Location = New System.Drawing.Point(3, 161)
        Me.cb_carcol7.Name = "cb_carcol7"
        Me.cb_carcol7.Size = New System.Drawing.Size(65, 17)
        Me.cb_carcol7.TabIndex = 79
        Me.cb_carcol7.Text = "Colour 7"
        Me.cb_carcol7.UseVisualStyleBackColor = True
        '
        'cb_carcol6
        '
        Me.cb_carcol6.AutoSize = True
        Me.cb_carcol6.Location = New System.Drawing.Point(3, 139)
        Me.cb_carcol6.Name = "cb_carcol6"
        Me.cb_carcol6.Size = New System.Drawing.Size(65, 17)
        Me.cb_carcol6.TabIndex = 78
        Me.cb_carcol6.Text = "Colour 6"
        Me.cb_carcol6.UseVisualStyleBackColor = True
        '
        'cb_carcol5
        '
        Me.cb_carcol5.AutoSize = True
        Me.cb_carcol5.Location = New System.Drawing.Point(3, 117)
        Me.cb_carcol5.Name = "cb_carcol5"
        Me.cb_carcol5.Size = New System.Drawing.Size(65, 17)
        Me.cb_carcol5.TabIndex = 77
        Me.cb_carcol5.Text = "Colour 5"
        Me.cb_carcol5.UseVisualStyleBackColor = True
        '
        'cb_carcol4
        '
        Me.cb_carcol4.AutoSize = True
        Me.cb_carcol4.Location = New System.Drawing.Point(3, 95)
        Me.cb_carcol4.Name = "cb_carcol4"
        Me.cb_carcol4.Size = New System.Drawing.Size(65, 17)
        Me.cb_carcol4.TabIndex = 76
        Me.cb_carcol4.Text = "Colour 4"
        Me.cb_carcol4.UseVisualStyleBackColor = True
        '
        'cb_carcol3
        '
        Me.cb_carcol3.AutoSize = True
        Me.cb_carcol3.Location = New System.Drawing.Point(3, 73)
        Me.cb_carcol3.Name = "cb_carcol3"
        Me.cb_carcol3.Size = New System.Drawing.Size(65, 17)
        Me.cb_carcol3.TabIndex = 75
        Me.cb_carcol3.Text = "Colour 3"
        Me.cb_carcol3.UseVisualStyleBackColor = True
        '
        'cb_carcol2
        '
        Me.cb_carcol2.AutoSize = True
        Me.cb_carcol2.Location = New System.Drawing.Point(3, 51)
        Me.cb_carcol2.Name = "cb_carcol2"
        Me.cb_carcol2.Size = New System.Drawing.Size(65, 17)
        Me.cb_carcol2.TabIndex = 74
        Me.cb_carcol2.Text = "Colour 2"
        Me.cb_carcol2.UseVisualStyleBackColor = True
        '
        'combo_coltyp16
        '
        Me.combo_coltyp16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp16.Enabled = False
        Me.combo_coltyp16.FormattingEnabled = True
        Me.combo_coltyp16.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp16.Location = New System.Drawing.Point(74, 357)
        Me.combo_coltyp16.Name = "combo_coltyp16"
        Me.combo_coltyp16.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp16.TabIndex = 73
        '
        'combo_coltyp15
        '
        Me.combo_coltyp15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp15.Enabled = False
        Me.combo_coltyp15.FormattingEnabled = True
        Me.combo_coltyp15.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp15.Location = New System.Drawing.Point(74, 335)
        Me.combo_coltyp15.Name = "combo_coltyp15"
        Me.combo_coltyp15.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp15.TabIndex = 72
        '
        'combo_coltyp14
        '
        Me.combo_coltyp14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp14.Enabled = False
        Me.combo_coltyp14.FormattingEnabled = True
        Me.combo_coltyp14.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp14.Location = New System.Drawing.Point(74, 313)
        Me.combo_coltyp14.Name = "combo_coltyp14"
        Me.combo_coltyp14.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp14.TabIndex = 71
        '
        'combo_coltyp13
        '
        Me.combo_coltyp13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp13.Enabled = False
        Me.combo_coltyp13.FormattingEnabled = True
        Me.combo_coltyp13.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp13.Location = New System.Drawing.Point(74, 291)
        Me.combo_coltyp13.Name = "combo_coltyp13"
        Me.combo_coltyp13.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp13.TabIndex = 70
        '
        'combo_coltyp12
        '
        Me.combo_coltyp12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp12.Enabled = False
        Me.combo_coltyp12.FormattingEnabled = True
        Me.combo_coltyp12.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp12.Location = New System.Drawing.Point(74, 269)
        Me.combo_coltyp12.Name = "combo_coltyp12"
        Me.combo_coltyp12.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp12.TabIndex = 69
        '
        'combo_coltyp11
        '
        Me.combo_coltyp11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp11.Enabled = False
        Me.combo_coltyp11.FormattingEnabled = True
        Me.combo_coltyp11.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp11.Location = New System.Drawing.Point(74, 247)
        Me.combo_coltyp11.Name = "combo_coltyp11"
        Me.combo_coltyp11.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp11.TabIndex = 68
        '
        'combo_coltyp10
        '
        Me.combo_coltyp10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp10.Enabled = False
        Me.combo_coltyp10.FormattingEnabled = True
        Me.combo_coltyp10.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp10.Location = New System.Drawing.Point(74, 225)
        Me.combo_coltyp10.Name = "combo_coltyp10"
        Me.combo_coltyp10.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp10.TabIndex = 67
        '
        'combo_coltyp9
        '
        Me.combo_coltyp9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp9.Enabled = False
        Me.combo_coltyp9.FormattingEnabled = True
        Me.combo_coltyp9.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp9.Location = New System.Drawing.Point(74, 203)
        Me.combo_coltyp9.Name = "combo_coltyp9"
        Me.combo_coltyp9.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp9.TabIndex = 66
        '
        'combo_coltyp8
        '
        Me.combo_coltyp8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp8.Enabled = False
        Me.combo_coltyp8.FormattingEnabled = True
        Me.combo_coltyp8.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp8.Location = New System.Drawing.Point(74, 181)
        Me.combo_coltyp8.Name = "combo_coltyp8"
        Me.combo_coltyp8.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp8.TabIndex = 65
        '
        'combo_coltyp7
        '
        Me.combo_coltyp7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp7.Enabled = False
        Me.combo_coltyp7.FormattingEnabled = True
        Me.combo_coltyp7.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp7.Location = New System.Drawing.Point(74, 159)
        Me.combo_coltyp7.Name = "combo_coltyp7"
        Me.combo_coltyp7.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp7.TabIndex = 64
        '
        'combo_coltyp6
        '
        Me.combo_coltyp6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp6.Enabled = False
        Me.combo_coltyp6.FormattingEnabled = True
        Me.combo_coltyp6.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp6.Location = New System.Drawing.Point(74, 137)
        Me.combo_coltyp6.Name = "combo_coltyp6"
        Me.combo_coltyp6.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp6.TabIndex = 63
        '
        'combo_coltyp5
        '
        Me.combo_coltyp5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp5.Enabled = False
        Me.combo_coltyp5.FormattingEnabled = True
        Me.combo_coltyp5.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp5.Location = New System.Drawing.Point(74, 115)
        Me.combo_coltyp5.Name = "combo_coltyp5"
        Me.combo_coltyp5.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp5.TabIndex = 62
        '
        'combo_coltyp4
        '
        Me.combo_coltyp4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp4.Enabled = False
        Me.combo_coltyp4.FormattingEnabled = True
        Me.combo_coltyp4.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp4.Location = New System.Drawing.Point(74, 93)
        Me.combo_coltyp4.Name = "combo_coltyp4"
        Me.combo_coltyp4.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp4.TabIndex = 61
        '
        'combo_coltyp3
        '
        Me.combo_coltyp3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp3.Enabled = False
        Me.combo_coltyp3.FormattingEnabled = True
        Me.combo_coltyp3.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp3.Location = New System.Drawing.Point(74, 71)
        Me.combo_coltyp3.Name = "combo_coltyp3"
        Me.combo_coltyp3.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp3.TabIndex = 60
        '
        'combo_coltyp2
        '
        Me.combo_coltyp2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp2.Enabled = False
        Me.combo_coltyp2.FormattingEnabled = True
        Me.combo_coltyp2.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp2.Location = New System.Drawing.Point(74, 49)
        Me.combo_coltyp2.Name = "combo_coltyp2"
        Me.combo_coltyp2.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp2.TabIndex = 59
        '
        'combo_coltyp1
        '
        Me.combo_coltyp1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp1.Enabled = False
        Me.combo_coltyp1.FormattingEnabled = True
        Me.combo_coltyp1.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp1.Location = New System.Drawing.Point(74, 26)
        Me.combo_coltyp1.Name = "combo_coltyp1"
        Me.combo_coltyp1.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp1.TabIndex = 58
        '
        'cb_carcol1
        '
        Me.cb_carcol1.AutoSize = True
        Me.cb_carcol1.Location = New System.Drawing.Point(3, 29)
        Me.cb_carcol1.Name = "cb_carcol1"
        Me.cb_carcol1.Size = New System.Drawing.Size(65, 17)
        Me.cb_carcol1.TabIndex = 57
        Me.cb_carcol1.Text = "Colour 1"
        Me.cb_carcol1.UseVisualStyleBackColor = True
        '
        'Ecarcol16
        '
        Me.Ecarcol16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Ecarcol16.Location = New System.Drawing.Point(153, 357)
        Me.Ecarcol16.Name = "Ecarcol16"
        Me.Ecarcol16.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol16.TabIndex = 51
        Me.Ecarcol16.Visible = False
        '
        'Ecarcol15
        '
        Me.Ecarcol15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Ecarcol15.Location = New System.Drawing.Point(153, 335)
        Me.Ecarcol15.Name = "Ecarcol15"
        Me.Ecarcol15.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol15.TabIndex = 50
        Me.Ecarcol15.Visible = False
        '
        'Ecarcol14
        '
        Me.Ecarcol14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Ecarcol14.Location = New System.Drawing.Point(153, 313)
        Me.Ecarcol14.Name = "Ecarcol14"
        Me.Ecarcol14.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol14.TabIndex = 49
        Me.Ecarcol14.Visible = False
        '
        'Ecarcol13
        '
        Me.Ecarcol13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Ecarcol13.Location = New System.Drawing.Point(153, 291)
        Me.Ecarcol13.Name = "Ecarcol13"
        Me.Ecarcol13.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol13.TabIndex = 48
        Me.Ecarcol13.Visible = False
        '
        'Ecarcol12
        '
        Me.Ecarcol12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Ecarcol12.Location = New System.Drawing.Point(153, 269)
        Me.Ecarcol12.Name = "Ecarcol12"
        Me.Ecarcol12.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol12.TabIndex = 46
        Me.Ecarcol12.Visible = False
        '
        'Ecarcol11
        '
        Me.Ecarcol11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Ecarcol11.Location = New System.Drawing.Point(153, 247)
        Me.Ecarcol11.Name = "Ecarcol11"
        Me.Ecarcol11.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol11.TabIndex = 44
        Me.Ecarcol11.Visible = False
        '
        'Ecarcol10
        '
        Me.Ecarcol10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Ecarcol10.Location = New System.Drawing.Point(153, 225)
        Me.Ecarcol10.Name = "Ecarcol10"
        Me.Ecarcol10.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol10.TabIndex = 42
        Me.Ecarcol10.Visible = False
        '
        'Ecarcol9
        '
        Me.Ecarcol9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Ecarcol9.Location = New System.Drawing.Point(153, 203)
        Me.Ecarcol9.Name = "Ecarcol9"
        Me.Ecarcol9.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol9.TabIndex = 40
        Me.Ecarcol9.Visible = False
        '
        'Ecarcol8
        '
        Me.Ecarcol8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Ecarcol8.Location = New System.Drawing.Point(153, 181)
        Me.Ecarcol8.Name = "Ecarcol8"
        Me.Ecarcol8.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol8.TabIndex = 38
        Me.Ecarcol8.Visible = False
        '
        'Ecarcol7
        '
        Me.Ecarcol7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Ecarcol7.Location = New System.Drawing.Point(153, 159)
        Me.Ecarcol7.Name = "Ecarcol7"
        Me.Ecarcol7.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol7.TabIndex = 36
        Me.Ecarcol7.Visible = False
        '
        'Ecarcol6
        '
        Me.Ecarcol6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Ecarcol6.Location = New System.Drawing.Point(153, 137)
        Me.Ecarcol6.Name = "Ecarcol6"
        Me.Ecarcol6.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol6.TabIndex = 34
        Me.Ecarcol6.Visible = False
        '
        'Ecarcol5
        '
        Me.Ecarcol5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Ecarcol5.Location = New System.Drawing.Point(153, 115)
        Me.Ecarcol5.Name = "Ecarcol5"
        Me.Ecarcol5.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol5.TabIndex = 32
        Me.Ecarcol5.Visible = False
        '
        'Ecarcol4
        '
        Me.Ecarcol4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Ecarcol4.Location = New System.Drawing.Point(153, 93)
        Me.Ecarcol4.Name = "Ecarcol4"
        Me.Ecarcol4.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol4.TabIndex = 30
        Me.Ecarcol4.Visible = False
        '
        'Ecarcol3
        '
        Me.Ecarcol3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Ecarcol3.Location = New System.Drawing.Point(153, 71)
        Me.Ecarcol3.Name = "Ecarcol3"
        Me.Ecarcol3.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol3.TabIndex = 28
        Me.Ecarcol3.Visible = False
        '
        'Ecarcol2
        '
        Me.Ecarcol2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Ecarcol2.Location = New System.Drawing.Point(153, 49)
        Me.Ecarcol2.Name = "Ecarcol2"
        Me.Ecarcol2.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol2.TabIndex = 26
        Me.Ecarcol2.Visible = False
        '
        'Ecarcol1
        '
        Me.Ecarcol1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Ecarcol1.Location = New System.Drawing.Point(153, 27)
        Me.Ecarcol1.Name = "Ecarcol1"
        Me.Ecarcol1.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol1.TabIndex = 24
        Me.Ecarcol1.Visible = False
        '
        'Audio
        '
        Me.Audio.Controls.Add(Me.btn_audiosample)
        Me.Audio.Controls.Add(Me.Label9)
        Me.Audio.Controls.Add(Me.Edoorsound)
        Me.Audio.Controls.Add(Me.Label23)
        Me.Audio.Controls.Add(Me.Esirenfreq)
        Me.Audio.Controls.Add(Me.Label24)
        Me.Audio.Controls.Add(Me.Esirensample)
        Me.Audio.Controls.Add(Me.Label25)
        Me.Audio.Controls.Add(Me.Ehornfreq)
        Me.Audio.Controls.Add(Me.Label26)
        Me.Audio.Controls.Add(Me.Ehornsample)
        Me.Audio.Controls.Add(Me.Label27)
        Me.Audio.Controls.Add(Me.Enginnear)
        Me.Audio.Controls.Add(Me.Label28)
        Me.Audio.Controls.Add(Me.Enginfar)
        Me.Audio.Location = New System.Drawing.Point(4, 22)
        Me.Audio.Name = "Audio"
        Me.Audio.Size = New System.Drawing.Size(289, 378)
        Me.Audio.TabIndex = 3
        Me.Audio.Text = "Audio"
        Me.Audio.UseVisualStyleBackColor = True
        '
        'btn_audiosample
        '
        Me.btn_audiosample.Location = New System.Drawing.Point(6, 2)
        Me.btn_audiosample.Name = "btn_audiosample"
        Me.btn_audiosample.Size = New System.Drawing.Size(277, 23)
        Me.btn_audiosample.TabIndex = 38
        Me.btn_audiosample.Text = "Set Audio / Audio Samples"
        Me.btn_audiosample.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 196)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 13)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "Door Sound"
        '
        'Edoorsound
        '
        Me.Edoorsound.Location = New System.Drawing.Point(138, 193)
        Me.Edoorsound.Name = "Edoorsound"
        Me.Edoorsound.Size = New System.Drawing.Size(145, 20)
        Me.Edoorsound.TabIndex = 36
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 170)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(55, 13)
        Me.Label23.TabIndex = 35
        Me.Label23.Text = "Siren Freq"
        '
        'Esirenfreq
        '
        Me.Esirenfreq.Location = New System.Drawing.Point(138, 167)
        Me.Esirenfreq.Name = "Esirenfreq"
        Me.Esirenfreq.Size = New System.Drawing.Size(145, 20)
        Me.Esirenfreq.TabIndex = 34
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 144)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(69, 13)
        Me.Label24.TabIndex = 33
        Me.Label24.Text = "Siren Sample"
        '
        'Esirensample
        '
        Me.Esirensample.Location = New System.Drawing.Point(138, 141)
        Me.Esirensample.Name = "Esirensample"
        Me.Esirensample.Size = New System.Drawing.Size(145, 20)
        Me.Esirensample.TabIndex = 32
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(3, 118)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(54, 13)
        Me.Label25.TabIndex = 31
        Me.Label25.Text = "Horn Freq"
        '
        'Ehornfreq
        '
        Me.Ehornfreq.Location = New System.Drawing.Point(138, 115)
        Me.Ehornfreq.Name = "Ehornfreq"
        Me.Ehornfreq.Size = New System.Drawing.Size(145, 20)
        Me.Ehornfreq.TabIndex = 30
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(3, 92)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(68, 13)
        Me.Label26.TabIndex = 29
        Me.Label26.Text = "Horn Sample"
        '
        'Ehornsample
        '
        Me.Ehornsample.Location = New System.Drawing.Point(138, 89)
        Me.Ehornsample.Name = "Ehornsample"
        Me.Ehornsample.Size = New System.Drawing.Size(145, 20)
        Me.Ehornsample.TabIndex = 28
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 66)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(66, 13)
        Me.Label27.TabIndex = 27
        Me.Label27.Text = "Engine Near"
        '
        'Enginnear
        '
        Me.Enginnear.Location = New System.Drawing.Point(138, 63)
        Me.Enginnear.Name = "Enginnear"
        Me.Enginnear.Size = New System.Drawing.Size(145, 20)
        Me.Enginnear.TabIndex = 26
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 40)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(58, 13)
        Me.Label28.TabIndex = 25
        Me.Label28.Text = "Engine Far"
        '
        'Enginfar
        '
        Me.Enginfar.Location = New System.Drawing.Point(138, 37)
        Me.Enginfar.Name = "Enginfar"
        Me.Enginfar.Size = New System.Drawing.Size(145, 20)
        Me.Enginfar.TabIndex = 24
        '
        'Handling
        '
        Me.Handling.Controls.Add(Me.handle1)
        Me.Handling.Location = New System.Drawing.Point(4, 22)
        Me.Handling.Name = "Handling"
        Me.Handling.Size = New System.Drawing.Size(289, 378)
        Me.Handling.TabIndex = 4
        Me.Handling.Text = "Handling"
        Me.Handling.UseVisualStyleBackColor = True
        '
        'handle1
        '
        Me.handle1.Controls.Add(Me.TabPage1)
        Me.handle1.Controls.Add(Me.tab2)
        Me.handle1.Controls.Add(Me.TabPage3)
        Me.handle1.Controls.Add(Me.TabPage4)
        Me.handle1.Location = New System.Drawing.Point(0, 3)
        Me.handle1.Name = "handle1"
        Me.handle1.SelectedIndex = 0
        Me.handle1.Size = New System.Drawing.Size(290, 372)
        Me.handle1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btn_handflags)
        Me.TabPage1.Controls.Add(Me.Label64)
        Me.TabPage1.Controls.Add(Me.Erearlight)
        Me.TabPage1.Controls.Add(Me.Label65)
        Me.TabPage1.Controls.Add(Me.Efrontlight)
        Me.TabPage1.Controls.Add(Me.Label45)
        Me.TabPage1.Controls.Add(Me.Ehandlingflag)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.Ecostvalue)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.Edamagemul)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.Eseatoffset)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.Esteerlock)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.Esubmerg)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.Emass)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(282, 346)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Misc"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btn_handflags
        '
        Me.btn_handflags.Location = New System.Drawing.Point(103, 179)
        Me.btn_handflags.Name = "btn_handflags"
        Me.btn_handflags.Size = New System.Drawing.Size(22, 23)
        Me.btn_handflags.TabIndex = 82
        Me.btn_handflags.Text = "*"
        Me.btn_handflags.UseVisualStyleBackColor = True
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(6, 269)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(61, 13)
        Me.Label64.TabIndex = 81
        Me.Label64.Text = "Rear Lights"
        '
        'Erearlight
        '
        Me.Erearlight.Location = New System.Drawing.Point(131, 266)
        Me.Erearlight.Name = "Erearlight"
        Me.Erearlight.Size = New System.Drawing.Size(145, 20)
        Me.Erearlight.TabIndex = 80
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(6, 243)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(62, 13)
        Me.Label65.TabIndex = 79
        Me.Label65.Text = "Front Lights"
        '
        'Efrontlight
        '
        Me.Efrontlight.Location = New System.Drawing.Point(131, 240)
        Me.Efrontlight.Name = "Efrontlight"
        Me.Efrontlight.Size = New System.Drawing.Size(145, 20)
        Me.Efrontlight.TabIndex = 78
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(6, 184)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(77, 13)
        Me.Label45.TabIndex = 77
        Me.Label45.Text = "Handling Flags"
        '
        'Ehandlingflag
        '
        Me.Ehandlingflag.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.Ehandlingflag.Location = New System.Drawing.Point(131, 181)
        Me.Ehandlingflag.MaxLength = 7
        Me.Ehandlingflag.Name = "Ehandlingflag"
        Me.Ehandlingflag.Size = New System.Drawing.Size(145, 20)
        Me.Ehandlingflag.TabIndex = 76
        Me.Ehandlingflag.Text = "0"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(6, 158)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(34, 13)
        Me.Label29.TabIndex = 75
        Me.Label29.Text = "Value"
        '
        'Ecostvalue
        '
        Me.Ecostvalue.Location = New System.Drawing.Point(131, 155)
        Me.Ecostvalue.Name = "Ecostvalue"
        Me.Ecostvalue.Size = New System.Drawing.Size(145, 20)
        Me.Ecostvalue.TabIndex = 74
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 132)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(91, 13)
        Me.Label30.TabIndex = 73
        Me.Label30.Text = "Damage Multiplier"
        '
        'Edamagemul
        '
        Me.Edamagemul.Location = New System.Drawing.Point(131, 129)
        Me.Edamagemul.Name = "Edamagemul"
        Me.Edamagemul.Size = New System.Drawing.Size(145, 20)
        Me.Edamagemul.TabIndex = 72
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 106)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(60, 13)
        Me.Label31.TabIndex = 71
        Me.Label31.Text = "Seat Offset"
        '
        'Eseatoffset
        '
        Me.Eseatoffset.Location = New System.Drawing.Point(131, 103)
        Me.Eseatoffset.Name = "Eseatoffset"
        Me.Eseatoffset.Size = New System.Drawing.Size(145, 20)
        Me.Eseatoffset.TabIndex = 70
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 80)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(73, 13)
        Me.Label32.TabIndex = 69
        Me.Label32.Text = "Steering Lock"
        '
        'Esteerlock
        '
        Me.Esteerlock.Location = New System.Drawing.Point(131, 77)
        Me.Esteerlock.Name = "Esteerlock"
        Me.Esteerlock.Size = New System.Drawing.Size(145, 20)
        Me.Esteerlock.TabIndex = 68
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 54)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(101, 13)
        Me.Label33.TabIndex = 67
        Me.Label33.Text = "Percent Submerged"
        '
        'Esubmerg
        '
        Me.Esubmerg.Location = New System.Drawing.Point(131, 51)
        Me.Esubmerg.Name = "Esubmerg"
        Me.Esubmerg.Size = New System.Drawing.Size(145, 20)
        Me.Esubmerg.TabIndex = 66
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 28)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 13)
        Me.Label34.TabIndex = 65
        Me.Label34.Text = "Mass"
        '
        'Emass
        '
        Me.Emass.Location = New System.Drawing.Point(131, 25)
        Me.Emass.Name = "Emass"
        Me.Emass.Size = New System.Drawing.Size(145, 20)
        Me.Emass.TabIndex = 64
        '
        'tab2
        '
        Me.tab2.Controls.Add(Me.Label46)
        Me.tab2.Controls.Add(Me.Label44)
        Me.tab2.Controls.Add(Me.EcomassZ)
        Me.tab2.Controls.Add(Me.EdimenX)
        Me.tab2.Controls.Add(Me.Label40)
        Me.tab2.Controls.Add(Me.EdimenY)
        Me.tab2.Controls.Add(Me.EcomassY)
        Me.tab2.Controls.Add(Me.Label43)
        Me.tab2.Controls.Add(Me.Label41)
        Me.tab2.Controls.Add(Me.EdimenZ)
        Me.tab2.Controls.Add(Me.EcomassX)
        Me.tab2.Controls.Add(Me.Label42)
        Me.tab2.Location = New System.Drawing.Point(4, 22)
        Me.tab2.Name = "tab2"
        Me.tab2.Padding = New System.Windows.Forms.Padding(3)
        Me.tab2.Size = New System.Drawing.Size(282, 346)
        Me.tab2.TabIndex = 1
        Me.tab2.Text = "Size"
        Me.tab2.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(6, 184)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(90, 13)
        Me.Label46.TabIndex = 75
        Me.Label46.Text = "Centre Of Mass Z"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(6, 28)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(66, 13)
        Me.Label44.TabIndex = 65
        Me.Label44.Text = "Dimension X"
        '
        'EcomassZ
        '
        Me.EcomassZ.Location = New System.Drawing.Point(131, 181)
        Me.EcomassZ.Name = "EcomassZ"
        Me.EcomassZ.Size = New System.Drawing.Size(145, 20)
        Me.EcomassZ.TabIndex = 74
        '
        'EdimenX
        '
        Me.EdimenX.Location = New System.Drawing.Point(131, 25)
        Me.EdimenX.Name = "EdimenX"
        Me.EdimenX.Size = New System.Drawing.Size(145, 20)
        Me.EdimenX.TabIndex = 64
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(6, 158)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(90, 13)
        Me.Label40.TabIndex = 73
        Me.Label40.Text = "Centre Of Mass Y"
        '
        'EdimenY
        '
        Me.EdimenY.Location = New System.Drawing.Point(131, 51)
        Me.EdimenY.Name = "EdimenY"
        Me.EdimenY.Size = New System.Drawing.Size(145, 20)
        Me.EdimenY.TabIndex = 66
        '
        'EcomassY
        '
        Me.EcomassY.Location = New System.Drawing.Point(131, 155)
        Me.EcomassY.Name = "EcomassY"
        Me.EcomassY.Size = New System.Drawing.Size(145, 20)
        Me.EcomassY.TabIndex = 72
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(6, 54)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(66, 13)
        Me.Label43.TabIndex = 67
        Me.Label43.Text = "Dimension Y"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(6, 132)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(90, 13)
        Me.Label41.TabIndex = 71
        Me.Label41.Text = "Centre Of Mass X"
        '
        'EdimenZ
        '
        Me.EdimenZ.Location = New System.Drawing.Point(131, 77)
        Me.EdimenZ.Name = "EdimenZ"
        Me.EdimenZ.Size = New System.Drawing.Size(145, 20)
        Me.EdimenZ.TabIndex = 68
        '
        'EcomassX
        '
        Me.EcomassX.Location = New System.Drawing.Point(131, 129)
        Me.EcomassX.Name = "EcomassX"
        Me.EcomassX.Size = New System.Drawing.Size(145, 20)
        Me.EcomassX.TabIndex = 70
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(6, 80)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(66, 13)
        Me.Label42.TabIndex = 69
        Me.Label42.Text = "Dimension Z"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label53)
        Me.TabPage3.Controls.Add(Me.Engintype)
        Me.TabPage3.Controls.Add(Me.Label54)
        Me.TabPage3.Controls.Add(Me.Etransmission)
        Me.TabPage3.Controls.Add(Me.Label47)
        Me.TabPage3.Controls.Add(Me.Label48)
        Me.TabPage3.Controls.Add(Me.Eacceleration)
        Me.TabPage3.Controls.Add(Me.Etractmulti)
        Me.TabPage3.Controls.Add(Me.Label49)
        Me.TabPage3.Controls.Add(Me.Etractloss)
        Me.TabPage3.Controls.Add(Me.Emaxspeed)
        Me.TabPage3.Controls.Add(Me.Label50)
        Me.TabPage3.Controls.Add(Me.Label51)
        Me.TabPage3.Controls.Add(Me.Etractbias)
        Me.TabPage3.Controls.Add(Me.Enumgears)
        Me.TabPage3.Controls.Add(Me.Label52)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(282, 346)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Drive Line"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(6, 236)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(67, 13)
        Me.Label53.TabIndex = 91
        Me.Label53.Text = "Engine Type"
        '
        'Engintype
        '
        Me.Engintype.Location = New System.Drawing.Point(131, 233)
        Me.Engintype.Name = "Engintype"
        Me.Engintype.Size = New System.Drawing.Size(145, 20)
        Me.Engintype.TabIndex = 90
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(6, 210)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(59, 13)
        Me.Label54.TabIndex = 89
        Me.Label54.Text = "Drive Type"
        '
        'Etransmission
        '
        Me.Etransmission.Location = New System.Drawing.Point(131, 207)
        Me.Etransmission.Name = "Etransmission"
        Me.Etransmission.Size = New System.Drawing.Size(145, 20)
        Me.Etransmission.TabIndex = 88
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(6, 184)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(66, 13)
        Me.Label47.TabIndex = 87
        Me.Label47.Text = "Acceleration"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(6, 28)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(90, 13)
        Me.Label48.TabIndex = 77
        Me.Label48.Text = "Traction Multiplier"
        '
        'Eacceleration
        '
        Me.Eacceleration.Location = New System.Drawing.Point(131, 181)
        Me.Eacceleration.Name = "Eacceleration"
        Me.Eacceleration.Size = New System.Drawing.Size(145, 20)
        Me.Eacceleration.TabIndex = 86
        '
        'Etractmulti
        '
        Me.Etractmulti.Location = New System.Drawing.Point(131, 25)
        Me.Etractmulti.Name = "Etractmulti"
        Me.Etractmulti.Size = New System.Drawing.Size(145, 20)
        Me.Etractmulti.TabIndex = 76
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(6, 158)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(61, 13)
        Me.Label49.TabIndex = 85
        Me.Label49.Text = "Max Speed"
        '
        'Etractloss
        '
        Me.Etractloss.Location = New System.Drawing.Point(131, 51)
        Me.Etractloss.Name = "Etractloss"
        Me.Etractloss.Size = New System.Drawing.Size(145, 20)
        Me.Etractloss.TabIndex = 78
        '
        'Emaxspeed
        '
        Me.Emaxspeed.Location = New System.Drawing.Point(131, 155)
        Me.Emaxspeed.Name = "Emaxspeed"
        Me.Emaxspeed.Size = New System.Drawing.Size(145, 20)
        Me.Emaxspeed.TabIndex = 84
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(6, 54)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(71, 13)
        Me.Label50.TabIndex = 79
        Me.Label50.Text = "Traction Loss"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(6, 132)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(89, 13)
        Me.Label51.TabIndex = 83
        Me.Label51.Text = "Number Of Gears"
        '
        'Etractbias
        '
        Me.Etractbias.Location = New System.Drawing.Point(131, 77)
        Me.Etractbias.Name = "Etractbias"
        Me.Etractbias.Size = New System.Drawing.Size(145, 20)
        Me.Etractbias.TabIndex = 80
        '
        'Enumgears
        '
        Me.Enumgears.Location = New System.Drawing.Point(131, 129)
        Me.Enumgears.Name = "Enumgears"
        Me.Enumgears.Size = New System.Drawing.Size(145, 20)
        Me.Enumgears.TabIndex = 82
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(6, 80)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(69, 13)
        Me.Label52.TabIndex = 81
        Me.Label52.Text = "Traction Bias"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label66)
        Me.TabPage4.Controls.Add(Me.Esuspbias)
        Me.TabPage4.Controls.Add(Me.Label56)
        Me.TabPage4.Controls.Add(Me.Esuspantidive)
        Me.TabPage4.Controls.Add(Me.Label57)
        Me.TabPage4.Controls.Add(Me.Esusplower)
        Me.TabPage4.Controls.Add(Me.Label58)
        Me.TabPage4.Controls.Add(Me.Label59)
        Me.TabPage4.Controls.Add(Me.Esuspupper)
        Me.TabPage4.Controls.Add(Me.Edeceleration)
        Me.TabPage4.Controls.Add(Me.Label60)
        Me.TabPage4.Controls.Add(Me.Ebrakebias)
        Me.TabPage4.Controls.Add(Me.Esuspdamp)
        Me.TabPage4.Controls.Add(Me.Label61)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.EbrakeABS)
        Me.TabPage4.Controls.Add(Me.Esuspforcelevl)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(282, 346)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Brake/Suspension"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(6, 237)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(48, 13)
        Me.Label66.TabIndex = 109
        Me.Label66.Text = "Sus Bias"
        '
        'Esuspbias
        '
        Me.Esuspbias.Location = New System.Drawing.Point(131, 234)
        Me.Esuspbias.Name = "Esuspbias"
        Me.Esuspbias.Size = New System.Drawing.Size(145, 20)
        Me.Esuspbias.TabIndex = 108
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(6, 263)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(71, 13)
        Me.Label56.TabIndex = 107
        Me.Label56.Text = "Sus Anti Dive"
        '
        'Esuspantidive
        '
        Me.Esuspantidive.Location = New System.Drawing.Point(131, 260)
        Me.Esuspantidive.Name = "Esuspantidive"
        Me.Esuspantidive.Size = New System.Drawing.Size(145, 20)
        Me.Esuspantidive.TabIndex = 106
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(6, 211)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(81, 13)
        Me.Label57.TabIndex = 105
        Me.Label57.Text = "Sus Lower Limit"
        '
        'Esusplower
        '
        Me.Esusplower.Location = New System.Drawing.Point(131, 208)
        Me.Esusplower.Name = "Esusplower"
        Me.Esusplower.Size = New System.Drawing.Size(145, 20)
        Me.Esusplower.TabIndex = 104
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(6, 185)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(81, 13)
        Me.Label58.TabIndex = 103
        Me.Label58.Text = "Sus Upper Limit"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(6, 28)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(67, 13)
        Me.Label59.TabIndex = 93
        Me.Label59.Text = "Deceleration"
        '
        'Esuspupper
        '
        Me.Esuspupper.Location = New System.Drawing.Point(131, 182)
        Me.Esuspupper.Name = "Esuspupper"
        Me.Esuspupper.Size = New System.Drawing.Size(145, 20)
        Me.Esuspupper.TabIndex = 102
        '
        'Edeceleration
        '
        Me.Edeceleration.Location = New System.Drawing.Point(131, 25)
        Me.Edeceleration.Name = "Edeceleration"
        Me.Edeceleration.Size = New System.Drawing.Size(145, 20)
        Me.Edeceleration.TabIndex = 92
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(6, 159)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(82, 13)
        Me.Label60.TabIndex = 101
        Me.Label60.Text = "Sus Dampening"
        '
        'Ebrakebias
        '
        Me.Ebrakebias.Location = New System.Drawing.Point(131, 51)
        Me.Ebrakebias.Name = "Ebrakebias"
        Me.Ebrakebias.Size = New System.Drawing.Size(145, 20)
        Me.Ebrakebias.TabIndex = 94
        '
        'Esuspdamp
        '
        Me.Esuspdamp.Location = New System.Drawing.Point(131, 156)
        Me.Esuspdamp.Name = "Esuspdamp"
        Me.Esuspdamp.Size = New System.Drawing.Size(145, 20)
        Me.Esuspdamp.TabIndex = 100
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(6, 54)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(58, 13)
        Me.Label61.TabIndex = 95
        Me.Label61.Text = "Brake Bias"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(6, 133)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(84, 13)
        Me.Label62.TabIndex = 99
        Me.Label62.Text = "Sus Force Level"
        '
        'EbrakeABS
        '
        Me.EbrakeABS.Location = New System.Drawing.Point(131, 77)
        Me.EbrakeABS.Name = "EbrakeABS"
        Me.EbrakeABS.Size = New System.Drawing.Size(145, 20)
        Me.EbrakeABS.TabIndex = 96
        '
        'Esuspforcelevl
        '
        Me.Esuspforcelevl.Location = New System.Drawing.Point(131, 130)
        Me.Esuspforcelevl.Name = "Esuspforcelevl"
        Me.Esuspforcelevl.Size = New System.Drawing.Size(145, 20)
        Me.Esuspforcelevl.TabIndex = 98
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(6, 80)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(28, 13)
        Me.Label63.TabIndex = 97
        Me.Label63.Text = "ABS"
        '
        'Special
        '
        Me.Special.Controls.Add(Me.TabControl3)
        Me.Special.Location = New System.Drawing.Point(4, 22)
        Me.Special.Name = "Special"
        Me.Special.Size = New System.Drawing.Size(289, 378)
        Me.Special.TabIndex = 5
        Me.Special.Text = "Special"
        Me.Special.UseVisualStyleBackColor = True
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.Lights)
        Me.TabControl3.Location = New System.Drawing.Point(0, 3)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(290, 372)
        Me.TabControl3.TabIndex = 0
        '
        'Lights
        '
        Me.Lights.Controls.Add(Me.pol_colour2)
        Me.Lights.Controls.Add(Me.pol_colour1)
        Me.Lights.Controls.Add(Me.btn_coplight2)
        Me.Lights.Controls.Add(Me.btn_coplight1)
        Me.Lights.Controls.Add(Me.Label35)
        Me.Lights.Controls.Add(Me.Label22)
        Me.Lights.Controls.Add(Me.Label21)
        Me.Lights.Controls.Add(Me.EspecialPRz)
        Me.Lights.Controls.Add(Me.EspecialPRy)
        Me.Lights.Controls.Add(Me.EspecialPRx)
        Me.Lights.Controls.Add(Me.EspecialPLz)
        Me.Lights.Controls.Add(Me.EspecialPLy)
        Me.Lights.Controls.Add(Me.EspecialPLx)
        Me.Lights.Controls.Add(Me.EspecialPz)
        Me.Lights.Controls.Add(Me.EspecialPy)
        Me.Lights.Controls.Add(Me.Label20)
        Me.Lights.Controls.Add(Me.Label16)
        Me.Lights.Controls.Add(Me.Label15)
        Me.Lights.Controls.Add(Me.EspecialPx)
        Me.Lights.Controls.Add(Me.Label14)
        Me.Lights.Controls.Add(Me.Label8)
        Me.Lights.Controls.Add(Me.EspecialColour2)
        Me.Lights.Controls.Add(Me.EspecialColour1)
        Me.Lights.Controls.Add(Me.Label1)
        Me.Lights.Controls.Add(Me.EspecialAlwaysOn)
        Me.Lights.Controls.Add(Me.cb_emergnclite4)
        Me.Lights.Controls.Add(Me.cb_emergnclite3)
        Me.Lights.Controls.Add(Me.cb_emergnclite2)
        Me.Lights.Controls.Add(Me.cb_emergnclite1)
        Me.Lights.Location = New System.Drawing.Point(4, 22)
        Me.Lights.Name = "Lights"
        Me.Lights.Padding = New System.Windows.Forms.Padding(3)
        Me.Lights.Size = New System.Drawing.Size(282, 346)
        Me.Lights.TabIndex = 0
        Me.Lights.Text = "Lights"
        Me.Lights.UseVisualStyleBackColor = True
        '
        'pol_colour2
        '
        Me.pol_colour2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pol_colour2.Location = New System.Drawing.Point(256, 155)
        Me.pol_colour2.Name = "pol_colour2"
        Me.pol_colour2.Size = New System.Drawing.Size(20, 20)
        Me.pol_colour2.TabIndex = 31
        '
        'pol_colour1
        '
        Me.pol_colour1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pol_colour1.Location = New System.Drawing.Point(256, 128)
        Me.pol_colour1.Name = "pol_colour1"
        Me.pol_colour1.Size = New System.Drawing.Size(20, 20)
        Me.pol_colour1.TabIndex = 30
        '
        'btn_coplight2
        '
        Me.btn_coplight2.Location = New System.Drawing.Point(131, 153)
        Me.btn_coplight2.Name = "btn_coplight2"
        Me.btn_coplight2.Size = New System.Drawing.Size(22, 23)
        Me.btn_coplight2.TabIndex = 29
        Me.btn_coplight2.Text = "*"
        Me.btn_coplight2.UseVisualStyleBackColor = True
        '
        'btn_coplight1
        '
        Me.btn_coplight1.Location = New System.Drawing.Point(131, 126)
        Me.btn_coplight1.Name = "btn_coplight1"
        Me.btn_coplight1.Size = New System.Drawing.Size(22, 23)
        Me.btn_coplight1.TabIndex = 28
        Me.btn_coplight1.Text = "*"
        Me.btn_coplight1.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(247, 192)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(14, 13)
        Me.Label35.TabIndex = 27
        Me.Label35.Text = "Z"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(198, 192)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(14, 13)
        Me.Label22.TabIndex = 26
        Me.Label22.Text = "Y"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(149, 192)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 13)
        Me.Label21.TabIndex = 25
        Me.Label21.Text = "X"
        '
        'EspecialPRz
        '
        Me.EspecialPRz.Location = New System.Drawing.Point(231, 260)
        Me.EspecialPRz.Name = "EspecialPRz"
        Me.EspecialPRz.Size = New System.Drawing.Size(45, 20)
        Me.EspecialPRz.TabIndex = 24
        '
        'EspecialPRy
        '
        Me.EspecialPRy.Location = New System.Drawing.Point(181, 260)
        Me.EspecialPRy.Name = "EspecialPRy"
        Me.EspecialPRy.Size = New System.Drawing.Size(45, 20)
        Me.EspecialPRy.TabIndex = 23
        '
        'EspecialPRx
        '
        Me.EspecialPRx.Location = New System.Drawing.Point(131, 260)
        Me.EspecialPRx.Name = "EspecialPRx"
        Me.EspecialPRx.Size = New System.Drawing.Size(45, 20)
        Me.EspecialPRx.TabIndex = 22
        '
        'EspecialPLz
        '
        Me.EspecialPLz.Location = New System.Drawing.Point(231, 234)
        Me.EspecialPLz.Name = "EspecialPLz"
        Me.EspecialPLz.Size = New System.Drawing.Size(45, 20)
        Me.EspecialPLz.TabIndex = 21
        '
        'EspecialPLy
        '
        Me.EspecialPLy.Location = New System.Drawing.Point(181, 234)
        Me.EspecialPLy.Name = "EspecialPLy"
        Me.EspecialPLy.Size = New System.Drawing.Size(45, 20)
        Me.EspecialPLy.TabIndex = 20
        '
        'EspecialPLx
        '
        Me.EspecialPLx.Location = New System.Drawing.Point(131, 234)
        Me.EspecialPLx.Name = "EspecialPLx"
        Me.EspecialPLx.Size = New System.Drawing.Size(45, 20)
        Me.EspecialPLx.TabIndex = 19
        '
        'EspecialPz
        '
        Me.EspecialPz.Location = New System.Drawing.Point(231, 208)
        Me.EspecialPz.Name = "EspecialPz"
        Me.EspecialPz.Size = New System.Drawing.Size(45, 20)
        Me.EspecialPz.TabIndex = 18
        '
        'EspecialPy
        '
        Me.EspecialPy.Location = New System.Drawing.Point(181, 208)
        Me.EspecialPy.Name = "EspecialPy"
        Me.EspecialPy.Size = New System.Drawing.Size(45, 20)
        Me.EspecialPy.TabIndex = 17
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 263)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(72, 13)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "Position Right"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 237)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 13)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "Position Left"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 211)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 13)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "Position"
        '
        'EspecialPx
        '
        Me.EspecialPx.Location = New System.Drawing.Point(131, 208)
        Me.EspecialPx.Name = "EspecialPx"
        Me.EspecialPx.Size = New System.Drawing.Size(45, 20)
        Me.EspecialPx.TabIndex = 11
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 158)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 13)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "Colour 2 (R,G,B)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 131)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Colour 1 (R,G,B)"
        '
        'EspecialColour2
        '
        Me.EspecialColour2.BackColor = System.Drawing.SystemColors.Window
        Me.EspecialColour2.Location = New System.Drawing.Point(159, 155)
        Me.EspecialColour2.Name = "EspecialColour2"
        Me.EspecialColour2.ReadOnly = True
        Me.EspecialColour2.Size = New System.Drawing.Size(91, 20)
        Me.EspecialColour2.TabIndex = 7
        Me.EspecialColour2.Text = "255,255,255"
        '
        'EspecialColour1
        '
        Me.EspecialColour1.BackColor = System.Drawing.SystemColors.Window
        Me.EspecialColour1.Location = New System.Drawing.Point(159, 128)
        Me.EspecialColour1.Name = "EspecialColour1"
        Me.EspecialColour1.ReadOnly = True
        Me.EspecialColour1.Size = New System.Drawing.Size(91, 20)
        Me.EspecialColour1.TabIndex = 6
        Me.EspecialColour1.Text = "255,255,255"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Always On"
        '
        'EspecialAlwaysOn
        '
        Me.EspecialAlwaysOn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EspecialAlwaysOn.FormattingEnabled = True
        Me.EspecialAlwaysOn.Items.AddRange(New Object() {"False", "True"})
        Me.EspecialAlwaysOn.Location = New System.Drawing.Point(131, 77)
        Me.EspecialAlwaysOn.Name = "EspecialAlwaysOn"
        Me.EspecialAlwaysOn.Size = New System.Drawing.Size(145, 21)
        Me.EspecialAlwaysOn.TabIndex = 4
        '
        'cb_emergnclite4
        '
        Me.cb_emergnclite4.AutoSize = True
        Me.cb_emergnclite4.Location = New System.Drawing.Point(125, 29)
        Me.cb_emergnclite4.Name = "cb_emergnclite4"
        Me.cb_emergnclite4.Size = New System.Drawing.Size(141, 17)
        Me.cb_emergnclite4.TabIndex = 3
        Me.cb_emergnclite4.Text = "Emergency Lights Single"
        Me.cb_emergnclite4.UseVisualStyleBackColor = True
        '
        'cb_emergnclite3
        '
        Me.cb_emergnclite3.AutoSize = True
        Me.cb_emergnclite3.Location = New System.Drawing.Point(125, 6)
        Me.cb_emergnclite3.Name = "cb_emergnclite3"
        Me.cb_emergnclite3.Size = New System.Drawing.Size(109, 17)
        Me.cb_emergnclite3.TabIndex = 2
        Me.cb_emergnclite3.Text = "Emergency Lights"
        Me.cb_emergnclite3.UseVisualStyleBackColor = True
        '
        'cb_emergnclite2
        '
        Me.cb_emergnclite2.AutoSize = True
        Me.cb_emergnclite2.Location = New System.Drawing.Point(17, 29)
        Me.cb_emergnclite2.Name = "cb_emergnclite2"
        Me.cb_emergnclite2.Size = New System.Drawing.Size(71, 17)
        Me.cb_emergnclite2.TabIndex = 1
        Me.cb_emergnclite2.Text = "Taxi Light"
        Me.cb_emergnclite2.UseVisualStyleBackColor = True
        '
        'cb_emergnclite1
        '
        Me.cb_emergnclite1.AutoSize = True
        Me.cb_emergnclite1.Checked = True
        Me.cb_emergnclite1.Location = New System.Drawing.Point(17, 6)
        Me.cb_emergnclite1.Name = "cb_emergnclite1"
        Me.cb_emergnclite1.Size = New System.Drawing.Size(51, 17)
        Me.cb_emergnclite1.TabIndex = 0
        Me.cb_emergnclite1.TabStop = True
        Me.cb_emergnclite1.Text = "None"
        Me.cb_emergnclite1.UseVisualStyleBackColor = True
        '
        'MenuStrip_Car
        '
        Me.MenuStrip_Car.BackColor = System.Drawing.Color.White
        Me.MenuStrip_Car.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem, Me.UpdateToolStripMenuItem})
        Me.MenuStrip_Car.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip_Car.Name = "MenuStrip_Car"
        Me.MenuStrip_Car.Size = New System.Drawing.Size(672, 24)
        Me.MenuStrip_Car.TabIndex = 2
        Me.MenuStrip_Car.Text = "MenuStrip_Car"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewXMLToolStripMenuItem, Me.ToolStripMenuItem2, Me.OpenXMLToolStripMenuItem, Me.ToolStripSeparator1, Me.SaveXMLAsToolStripMenuItem, Me.SaveAs7zToolStripMenuItem, Me.ToolStripSeparator2, Me.CloseXMLToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewXMLToolStripMenuItem
        '
        Me.NewXMLToolStripMenuItem.Image = My.Resources.Resources.new_icon
        Me.NewXMLToolStripMenuItem.Name = "NewXMLToolStripMenuItem"
        Me.NewXMLToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.NewXMLToolStripMenuItem.Text = "New"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(152, 6)
        '
        'OpenXMLToolStripMenuItem
        '
        Me.OpenXMLToolStripMenuItem.Image = My.Resources.Resources.open_icon
        Me.OpenXMLToolStripMenuItem.Name = "OpenXMLToolStripMenuItem"
        Me.OpenXMLToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.OpenXMLToolStripMenuItem.Text = "Open"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(152, 6)
        '
        'SaveXMLAsToolStripMenuItem
        '
        Me.SaveXMLAsToolStripMenuItem.Image = My.Resources.Resources.save_as_icon
        Me.SaveXMLAsToolStripMenuItem.Name = "SaveXMLAsToolStripMenuItem"
        Me.SaveXMLAsToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.SaveXMLAsToolStripMenuItem.Text = "Save As XML"
        '
        'SaveAs7zToolStripMenuItem
        '
        Me.SaveAs7zToolStripMenuItem.Image = My.Resources.Resources.save_icon
        Me.SaveAs7zToolStripMenuItem.Name = "SaveAs7zToolStripMenuItem"
        Me.SaveAs7zToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.SaveAs7zToolStripMenuItem.Text = "Save As SYVIRO 7z"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(152, 6)
        '
        'CloseXMLToolStripMenuItem
        '
        Me.CloseXMLToolStripMenuItem.Image = My.Resources.Resources.close_icon
        Me.CloseXMLToolStripMenuItem.Name = "CloseXMLToolStripMenuItem"
        Me.CloseXMLToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.CloseXMLToolStripMenuItem.Text = "Close"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DebugToolStripMenuItem, Me.SampleXMLsToolStripMenuItem1, Me.ToolStripSeparator5, Me.DefaultideLineConversionToolStripMenuItem, Me.HandlingLineConvertToolStripMenuItem, Me.CarcolsLineConversionToolStripMenuItem, Me.ToolStripSeparator4, Me.SevenZBuilderToolStripMenuItem, Me.ToolStripSeparator6, Me.SettingsToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'DebugToolStripMenuItem
        '
        Me.DebugToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GTADataConvertIIIToolStripMenuItem, Me.OToolStripMenuItem, Me.GTADataConvertSAToolStripMenuItem, Me.CarcolChartsToolStripMenuItem, Me.ZVehicleBuilderToolStripMenuItem, Me.SampleXMLsToolStripMenuItem, Me.ToolStripSeparator7, Me.SettingsToolStripMenuItem1, Me.MessinRoundToolStripMenuItem, Me.CarcolsV2HToolStripMenuItem, Me.XMLbuilderMainToolStripMenuItem, Me.XMLBikweToolStripMenuItem})
        Me.DebugToolStripMenuItem.Name = "DebugToolStripMenuItem"
        Me.DebugToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.DebugToolStripMenuItem.Text = "Debug Windows"
        Me.DebugToolStripMenuItem.Visible = False
        '
        'GTADataConvertIIIToolStripMenuItem
        '
        Me.GTADataConvertIIIToolStripMenuItem.Name = "GTADataConvertIIIToolStripMenuItem"
        Me.GTADataConvertIIIToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.GTADataConvertIIIToolStripMenuItem.Text = "GTA Data Convert [III]"
        '
        'OToolStripMenuItem
        '
        Me.OToolStripMenuItem.Name = "OToolStripMenuItem"
        Me.OToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.OToolStripMenuItem.Text = "GTA Data Convert [VC]"
        '
        'GTADataConvertSAToolStripMenuItem
        '
        Me.GTADataConvertSAToolStripMenuItem.Name = "GTADataConvertSAToolStripMenuItem"
        Me.GTADataConvertSAToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.GTADataConvertSAToolStripMenuItem.Text = "GTA Data Convert [SA]"
        '
        'CarcolChartsToolStripMenuItem
        '
        Me.CarcolChartsToolStripMenuItem.Name = "CarcolChartsToolStripMenuItem"
        Me.CarcolChartsToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.CarcolChartsToolStripMenuItem.Text = "Carcol Charts [DBG]"
        '
        'ZVehicleBuilderToolStripMenuItem
        '
        Me.ZVehicleBuilderToolStripMenuItem.Name = "ZVehicleBuilderToolStripMenuItem"
        Me.ZVehicleBuilderToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.ZVehicleBuilderToolStripMenuItem.Text = "7z Vehicle Builder"
        '
        'SampleXMLsToolStripMenuItem
        '
        Me.SampleXMLsToolStripMenuItem.Name = "SampleXMLsToolStripMenuItem"
        Me.SampleXMLsToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.SampleXMLsToolStripMenuItem.Text = "Sample XML's"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(192, 6)
        '
        'SettingsToolStripMenuItem1
        '
        Me.SettingsToolStripMenuItem1.Name = "SettingsToolStripMenuItem1"
        Me.SettingsToolStripMenuItem1.Size = New System.Drawing.Size(195, 22)
        Me.SettingsToolStripMenuItem1.Text = "Settings [H]"
        '
        'MessinRoundToolStripMenuItem
        '
        Me.MessinRoundToolStripMenuItem.Name = "MessinRoundToolStripMenuItem"
        Me.MessinRoundToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.MessinRoundToolStripMenuItem.Text = "Messin Round [H]"
        '
        'CarcolsV2HToolStripMenuItem
        '
        Me.CarcolsV2HToolStripMenuItem.Name = "CarcolsV2HToolStripMenuItem"
        Me.CarcolsV2HToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.CarcolsV2HToolStripMenuItem.Text = "Carcols V2 [H]"
        '
        'XMLbuilderMainToolStripMenuItem
        '
        Me.XMLbuilderMainToolStripMenuItem.Name = "XMLbuilderMainToolStripMenuItem"
        Me.XMLbuilderMainToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.XMLbuilderMainToolStripMenuItem.Text = "XMLbuilder Main"
        '
        'XMLBikweToolStripMenuItem
        '
        Me.XMLBikweToolStripMenuItem.Name = "XMLBikweToolStripMenuItem"
        Me.XMLBikweToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.XMLBikweToolStripMenuItem.Text = "XML Bikwe"
        '
        'SampleXMLsToolStripMenuItem1
        '
        Me.SampleXMLsToolStripMenuItem1.Name = "SampleXMLsToolStripMenuItem1"
        Me.SampleXMLsToolStripMenuItem1.Size = New System.Drawing.Size(219, 22)
        Me.SampleXMLsToolStripMenuItem1.Text = "Sample XML's"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(216, 6)
        '
        'DefaultideLineConversionToolStripMenuItem
        '
        Me.DefaultideLineConversionToolStripMenuItem.Name = "DefaultideLineConversionToolStripMenuItem"
        Me.DefaultideLineConversionToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.DefaultideLineConversionToolStripMenuItem.Text = "Default.ide Line Conversion"
        '
        'HandlingLineConvertToolStripMenuItem
        '
        Me.HandlingLineConvertToolStripMenuItem.Name = "HandlingLineConvertToolStripMenuItem"
        Me.HandlingLineConvertToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.HandlingLineConvertToolStripMenuItem.Text = "Handling Line Conversion"
        '
        'CarcolsLineConversionToolStripMenuItem
        '
        Me.CarcolsLineConversionToolStripMenuItem.Name = "CarcolsLineConversionToolStripMenuItem"
        Me.CarcolsLineConversionToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.CarcolsLineConversionToolStripMenuItem.Text = "Carcols Line Conversion"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(216, 6)
        '
        'SevenZBuilderToolStripMenuItem
        '
        Me.SevenZBuilderToolStripMenuItem.Name = "SevenZBuilderToolStripMenuItem"
        Me.SevenZBuilderToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.SevenZBuilderToolStripMenuItem.Text = "7z Vehicle Archive Builder"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(216, 6)
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Enabled = False
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SYVIROResourcesWebsiteToolStripMenuItem, Me.ToolStripSeparator3, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'SYVIROResourcesWebsiteToolStripMenuItem
        '
        Me.SYVIROResourcesWebsiteToolStripMenuItem.Image = My.Resources.Resources.webpage_icon
        Me.SYVIROResourcesWebsiteToolStripMenuItem.Name = "SYVIROResourcesWebsiteToolStripMenuItem"
        Me.SYVIROResourcesWebsiteToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.SYVIROResourcesWebsiteToolStripMenuItem.Text = "SYVIRO Resources Website"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(196, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = My.Resources.Resources.about_icon
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.UpdateToolStripMenuItem.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.UpdateToolStripMenuItem.Image = My.Resources.Resources.writefile_icon
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        Me.UpdateToolStripMenuItem.Size = New System.Drawing.Size(141, 20)
        Me.UpdateToolStripMenuItem.Text = "Update XML Display"
        '
        'updateBTN
        '
        Me.updateBTN.Location = New System.Drawing.Point(692, 27)
        Me.updateBTN.Name = "updateBTN"
        Me.updateBTN.Size = New System.Drawing.Size(75, 23)
        Me.updateBTN.TabIndex = 1
        Me.updateBTN.Text = "Update"
        Me.updateBTN.UseVisualStyleBackColor = True
        '
        'OpenFileDialogCar
        '
        Me.OpenFileDialogCar.FileName = "OpenFileDialogCar"
        '
        'TabControlCarXML
        '
        Me.TabControlCarXML.Controls.Add(Me.TabPage2)
        Me.TabControlCarXML.HotTrack = True
        Me.TabControlCarXML.Location = New System.Drawing.Point(327, 42)
        Me.TabControlCarXML.Name = "TabControlCarXML"
        Me.TabControlCarXML.SelectedIndex = 0
        Me.TabControlCarXML.Size = New System.Drawing.Size(333, 404)
        Me.TabControlCarXML.TabIndex = 6
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.xml_outputTXT)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(325, 378)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Tag = ""
        Me.TabPage2.Text = "XML Display"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'xml_outputTXT
        '
        Me.xml_outputTXT.BackColor = System.Drawing.Color.White
        Me.xml_outputTXT.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xml_outputTXT.Location = New System.Drawing.Point(-3, -2)
        Me.xml_outputTXT.Multiline = True
        Me.xml_outputTXT.Name = "xml_outputTXT"
        Me.xml_outputTXT.ReadOnly = True
        Me.xml_outputTXT.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.xml_outputTXT.Size = New System.Drawing.Size(330, 383)
        Me.xml_outputTXT.TabIndex = 4
        Me.xml_outputTXT.WordWrap = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.ComboBox1.Location = New System.Drawing.Point(74, 29)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(68, 21)
        Me.ComboBox1.TabIndex = 59
        '
        'coplight_coldialog
        '
        Me.coplight_coldialog.AnyColor = True
        Me.coplight_coldialog.FullOpen = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.typeCAR_btn, Me.typeBIKE_btn, Me.typeBOAT_btn, Me.typeHELI_btn, Me.typePLANE_btn})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 460)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(672, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel1.Text = "XML Type:"
        '
        'typeCAR_btn
        '
        Me.typeCAR_btn.BackColor = System.Drawing.SystemColors.Control
        Me.typeCAR_btn.Image = My.Resources.Resources.car_icon
        Me.typeCAR_btn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.typeCAR_btn.Name = "typeCAR_btn"
        Me.typeCAR_btn.ShowDropDownArrow = False
        Me.typeCAR_btn.Size = New System.Drawing.Size(45, 20)
        Me.typeCAR_btn.Text = "Car"
        Me.typeCAR_btn.ToolTipText = "Car XML"
        '
        'typeBIKE_btn
        '
        Me.typeBIKE_btn.Image = My.Resources.Resources.bike_icon
        Me.typeBIKE_btn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.typeBIKE_btn.Name = "typeBIKE_btn"
        Me.typeBIKE_btn.ShowDropDownArrow = False
        Me.typeBIKE_btn.Size = New System.Drawing.Size(49, 20)
        Me.typeBIKE_btn.Text = "Bike"
        Me.typeBIKE_btn.ToolTipText = "Bike XML"
        '
        'typeBOAT_btn
        '
        Me.typeBOAT_btn.Enabled = False
        Me.typeBOAT_btn.Image = My.Resources.Resources.boat_icon
        Me.typeBOAT_btn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.typeBOAT_btn.Name = "typeBOAT_btn"
        Me.typeBOAT_btn.ShowDropDownArrow = False
        Me.typeBOAT_btn.Size = New System.Drawing.Size(51, 20)
        Me.typeBOAT_btn.Text = "Boat"
        Me.typeBOAT_btn.ToolTipText = "Boat XML"
        '
        'typeHELI_btn
        '
        Me.typeHELI_btn.Enabled = False
        Me.typeHELI_btn.Image = My.Resources.Resources.heli_icon
        Me.typeHELI_btn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.typeHELI_btn.Name = "typeHELI_btn"
        Me.typeHELI_btn.ShowDropDownArrow = False
        Me.typeHELI_btn.Size = New System.Drawing.Size(48, 20)
        Me.typeHELI_btn.Text = "Heli"
        Me.typeHELI_btn.ToolTipText = "Heli XML"
        '
        'typePLANE_btn
        '
        Me.typePLANE_btn.Enabled = False
        Me.typePLANE_btn.Image = My.Resources.Resources.plane_icon
        Me.typePLANE_btn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.typePLANE_btn.Name = "typePLANE_btn"
        Me.typePLANE_btn.ShowDropDownArrow = False
        Me.typePLANE_btn.Size = New System.Drawing.Size(56, 20)
        Me.typePLANE_btn.Text = "Plane"
        Me.typePLANE_btn.ToolTipText = "Plane XML"
        '
        'windo_carXML
        '
        Me.AcceptButton = Me.updateBTN
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(672, 482)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.updateBTN)
        Me.Controls.Add(Me.TabControlCarXML)
        Me.Controls.Add(Me.TabControlCarEditor)
        Me.Controls.Add(Me.MenuStrip_Car)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip_Car
        Me.MaximizeBox = False
        Me.Name = "windo_carXML"
        Me.Text = "XML Builder - Car XML"
        Me.TabControlCarEditor.ResumeLayout(False)
        Me.Basics.ResumeLayout(False)
        Me.Basics.PerformLayout()
        Me.AI.ResumeLayout(False)
        Me.AI.PerformLayout()
        Me.Colours.ResumeLayout(False)
        Me.Colours.PerformLayout()
        Me.Audio.ResumeLayout(False)
        Me.Audio.PerformLayout()
        Me.Handling.ResumeLayout(False)
        Me.handle1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.tab2.ResumeLayout(False)
        Me.tab2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.Special.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.Lights.ResumeLayout(False)
        Me.Lights.PerformLayout()
        Me.MenuStrip_Car.ResumeLayout(False)
        Me.MenuStrip_Car.PerformLayout()
        Me.TabControlCarXML.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
