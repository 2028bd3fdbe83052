Partial Class windo_carcols1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("III Carcols", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Vice City Carcols", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup3 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("San Andreas Carcols", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup4 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("IV Carcols", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup5 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Custom User Carcols", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup6 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Favourites", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup7 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("V Carcols", System.Windows.Forms.HorizontalAlignment.Left)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(windo_carcols1))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.iii_colours = New System.Windows.Forms.Button()
        Me.vc_colours = New System.Windows.Forms.Button()
        Me.sa_colours = New System.Windows.Forms.Button()
        Me.iv_colours = New System.Windows.Forms.Button()
        Me.addnew_colour_btn = New System.Windows.Forms.Button()
        Me.remove_colour_btn = New System.Windows.Forms.Button()
        Me.btn_savecarcols = New System.Windows.Forms.Button()
        Me.v_colours = New System.Windows.Forms.Button()
        Me.user_colours = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.custom_deletecols = New System.Windows.Forms.Button()
        Me.txt_selecteddispl = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.add_color_stepper = New System.Windows.Forms.NumericUpDown()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.hex_read = New System.Windows.Forms.Button()
        Me.txt_hexbox = New System.Windows.Forms.TextBox()
        Me.btn_colourset = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtbx_coldispla = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.lbl_multiselectde = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.CDE_btn_convertallcarcols = New System.Windows.Forms.Button()
        Me.CarcolWarning_lbl = New System.Windows.Forms.Label()
        Me.btn_help_convertcarcol = New System.Windows.Forms.Button()
        Me.CDE_PrintRGB = New System.Windows.Forms.Button()
        Me.CDE_SaveCarcolBtn = New System.Windows.Forms.Button()
        Me.CDE_LoadCarcolBtn = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CDE_Col4RGB = New System.Windows.Forms.TextBox()
        Me.CDE_Col3RGB = New System.Windows.Forms.TextBox()
        Me.CDE_Col2RGB = New System.Windows.Forms.TextBox()
        Me.CDE_Col1RGB = New System.Windows.Forms.TextBox()
        Me.CDE_Textbox = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CDEcombo_carcoltype = New System.Windows.Forms.ComboBox()
        Me.CDE_Col4 = New System.Windows.Forms.RadioButton()
        Me.CDE_Col3 = New System.Windows.Forms.RadioButton()
        Me.CDE_Col2 = New System.Windows.Forms.RadioButton()
        Me.CDE_Col1 = New System.Windows.Forms.RadioButton()
        Me.CDEcombo_carcolnum = New System.Windows.Forms.ComboBox()
        Me.Carcol16Colour_4 = New System.Windows.Forms.TextBox()
        Me.cb_carcol1 = New System.Windows.Forms.CheckBox()
        Me.Carcol16Colour_3 = New System.Windows.Forms.TextBox()
        Me.Ecarcol1 = New System.Windows.Forms.TextBox()
        Me.Carcol16Colour_2 = New System.Windows.Forms.TextBox()
        Me.Ecarcol2 = New System.Windows.Forms.TextBox()
        Me.Carcol16Colour_1 = New System.Windows.Forms.TextBox()
        Me.Ecarcol3 = New System.Windows.Forms.TextBox()
        Me.Carcol15Colour_4 = New System.Windows.Forms.TextBox()
        Me.Ecarcol4 = New System.Windows.Forms.TextBox()
        Me.Carcol15Colour_3 = New System.Windows.Forms.TextBox()
        Me.Ecarcol5 = New System.Windows.Forms.TextBox()
        Me.Carcol15Colour_2 = New System.Windows.Forms.TextBox()
        Me.Ecarcol6 = New System.Windows.Forms.TextBox()
        Me.Carcol15Colour_1 = New System.Windows.Forms.TextBox()
        Me.Ecarcol7 = New System.Windows.Forms.TextBox()
        Me.Carcol14Colour_4 = New System.Windows.Forms.TextBox()
        Me.Ecarcol8 = New System.Windows.Forms.TextBox()
        Me.Carcol14Colour_3 = New System.Windows.Forms.TextBox()
        Me.Ecarcol9 = New System.Windows.Forms.TextBox()
        Me.Carcol14Colour_2 = New System.Windows.Forms.TextBox()
        Me.Ecarcol10 = New System.Windows.Forms.TextBox()
        Me.Carcol14Colour_1 = New System.Windows.Forms.TextBox()
        Me.Ecarcol11 = New System.Windows.Forms.TextBox()
        Me.Carcol13Colour_4 = New System.Windows.Forms.TextBox()
        Me.Ecarcol12 = New System.Windows.Forms.TextBox()
        Me.Carcol13Colour_3 = New System.Windows.Forms.TextBox()
        Me.Ecarcol13 = New System.Windows.Forms.TextBox()
        Me.Carcol13Colour_2 = New System.Windows.Forms.TextBox()
        Me.Ecarcol14 = New System.Windows.Forms.TextBox()
        Me.Carcol13Colour_1 = New System.Windows.Forms.TextBox()
        Me.Ecarcol15 = New System.Windows.Forms.TextBox()
        Me.Carcol12Colour_4 = New System.Windows.Forms.TextBox()
        Me.Ecarcol16 = New System.Windows.Forms.TextBox()
        Me.Carcol12Colour_3 = New System.Windows.Forms.TextBox()
        Me.combo_coltyp1 = New System.Windows.Forms.ComboBox()
        Me.Carcol12Colour_2 = New System.Windows.Forms.TextBox()
        Me.combo_coltyp2 = New System.Windows.Forms.ComboBox()
        Me.Carcol12Colour_1 = New System.Windows.Forms.TextBox()
        Me.combo_coltyp3 = New System.Windows.Forms.ComboBox()
        Me.Carcol11Colour_4 = New System.Windows.Forms.TextBox()
        Me.combo_coltyp4 = New System.Windows.Forms.ComboBox()
        Me.Carcol11Colour_3 = New System.Windows.Forms.TextBox()
        Me.combo_coltyp5 = New System.Windows.Forms.ComboBox()
        Me.Carcol11Colour_2 = New System.Windows.Forms.TextBox()
        Me.combo_coltyp6 = New System.Windows.Forms.ComboBox()
        Me.Carcol11Colour_1 = New System.Windows.Forms.TextBox()
        Me.combo_coltyp7 = New System.Windows.Forms.ComboBox()
        Me.Carcol10Colour_4 = New System.Windows.Forms.TextBox()
        Me.combo_coltyp8 = New System.Windows.Forms.ComboBox()
        Me.Carcol10Colour_3 = New System.Windows.Forms.TextBox()
        Me.combo_coltyp9 = New System.Windows.Forms.ComboBox()
        Me.Carcol10Colour_2 = New System.Windows.Forms.TextBox()
        Me.combo_coltyp10 = New System.Windows.Forms.ComboBox()
        Me.Carcol10Colour_1 = New System.Windows.Forms.TextBox()
        Me.combo_coltyp11 = New System.Windows.Forms.ComboBox()
        Me.Carcol9Colour_4 = New System.Windows.Forms.TextBox()
        Me.combo_coltyp12 = New System.Windows.Forms.ComboBox()
        Me.Carcol9Colour_3 = New System.Windows.Forms.TextBox()
        Me.combo_coltyp13 = New System.Windows.Forms.ComboBox()
        Me.Carcol9Colour_2 = New System.Windows.Forms.TextBox()
        Me.combo_coltyp14 = New System.Windows.Forms.ComboBox()
        Me.Carcol9Colour_1 = New System.Windows.Forms.TextBox()
        Me.combo_coltyp15 = New System.Windows.Forms.ComboBox()
        Me.Carcol8Colour_4 = New System.Windows.Forms.TextBox()
        Me.combo_coltyp16 = New System.Windows.Forms.ComboBox()
        Me.Carcol6Colour_4 = New System.Windows.Forms.TextBox()
        Me.cb_carcol2 = New System.Windows.Forms.CheckBox()
        Me.Carcol8Colour_3 = New System.Windows.Forms.TextBox()
        Me.cb_carcol3 = New System.Windows.Forms.CheckBox()
        Me.Carcol6Colour_3 = New System.Windows.Forms.TextBox()
        Me.cb_carcol4 = New System.Windows.Forms.CheckBox()
        Me.Carcol8Colour_2 = New System.Windows.Forms.TextBox()
        Me.cb_carcol5 = New System.Windows.Forms.CheckBox()
        Me.Carcol6Colour_2 = New System.Windows.Forms.TextBox()
        Me.cb_carcol6 = New System.Windows.Forms.CheckBox()
        Me.Carcol8Colour_1 = New System.Windows.Forms.TextBox()
        Me.cb_carcol7 = New System.Windows.Forms.CheckBox()
        Me.Carcol6Colour_1 = New System.Windows.Forms.TextBox()
        Me.cb_carcol8 = New System.Windows.Forms.CheckBox()
        Me.Carcol7Colour_4 = New System.Windows.Forms.TextBox()
        Me.cb_carcol9 = New System.Windows.Forms.CheckBox()
        Me.Carcol5Colour_4 = New System.Windows.Forms.TextBox()
        Me.cb_carcol10 = New System.Windows.Forms.CheckBox()
        Me.Carcol7Colour_3 = New System.Windows.Forms.TextBox()
        Me.cb_carcol11 = New System.Windows.Forms.CheckBox()
        Me.Carcol5Colour_3 = New System.Windows.Forms.TextBox()
        Me.cb_carcol12 = New System.Windows.Forms.CheckBox()
        Me.Carcol7Colour_2 = New System.Windows.Forms.TextBox()
        Me.cb_carcol13 = New System.Windows.Forms.CheckBox()
        Me.Carcol5Colour_2 = New System.Windows.Forms.TextBox()
        Me.cb_carcol14 = New System.Windows.Forms.CheckBox()
        Me.Carcol7Colour_1 = New System.Windows.Forms.TextBox()
        Me.cb_carcol15 = New System.Windows.Forms.CheckBox()
        Me.Carcol5Colour_1 = New System.Windows.Forms.TextBox()
        Me.cb_carcol16 = New System.Windows.Forms.CheckBox()
        Me.Carcol4Colour_4 = New System.Windows.Forms.TextBox()
        Me.Carcol1Colour_1 = New System.Windows.Forms.TextBox()
        Me.Carcol4Colour_3 = New System.Windows.Forms.TextBox()
        Me.Carcol1Colour_2 = New System.Windows.Forms.TextBox()
        Me.Carcol4Colour_2 = New System.Windows.Forms.TextBox()
        Me.Carcol1Colour_3 = New System.Windows.Forms.TextBox()
        Me.Carcol4Colour_1 = New System.Windows.Forms.TextBox()
        Me.Carcol1Colour_4 = New System.Windows.Forms.TextBox()
        Me.Carcol3Colour_4 = New System.Windows.Forms.TextBox()
        Me.Carcol2Colour_1 = New System.Windows.Forms.TextBox()
        Me.Carcol3Colour_3 = New System.Windows.Forms.TextBox()
        Me.Carcol2Colour_2 = New System.Windows.Forms.TextBox()
        Me.Carcol3Colour_2 = New System.Windows.Forms.TextBox()
        Me.Carcol2Colour_3 = New System.Windows.Forms.TextBox()
        Me.Carcol3Colour_1 = New System.Windows.Forms.TextBox()
        Me.Carcol2Colour_4 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4.SuspendLayout()
        CType(Me.add_color_stepper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.SystemColors.Window
        Me.ListView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.ForeColor = System.Drawing.SystemColors.WindowText
        ListViewGroup1.Header = "III Carcols"
        ListViewGroup1.Name = "IIICarcols"
        ListViewGroup2.Header = "Vice City Carcols"
        ListViewGroup2.Name = "ViceCityCarcols"
        ListViewGroup3.Header = "San Andreas Carcols"
        ListViewGroup3.Name = "SanAndreasCarcols"
        ListViewGroup4.Header = "IV Carcols"
        ListViewGroup4.Name = "IVCarcols"
        ListViewGroup5.Header = "Custom User Carcols"
        ListViewGroup5.Name = "CustomCarcols"
        ListViewGroup6.Header = "Favourites"
        ListViewGroup6.Name = "Favourites"
        ListViewGroup7.Header = "V Carcols"
        ListViewGroup7.Name = "VFiveCarcols"
        Me.ListView1.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2, ListViewGroup3, ListViewGroup4, ListViewGroup5, ListViewGroup6, ListViewGroup7})
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.LabelWrap = False
        Me.ListView1.Location = New System.Drawing.Point(12, 18)
        Me.ListView1.Margin = New System.Windows.Forms.Padding(0)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.ShowItemToolTips = True
        Me.ListView1.Size = New System.Drawing.Size(455, 403)
        Me.ListView1.TabIndex = 0
        Me.ListView1.TileSize = New System.Drawing.Size(46, 46)
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'iii_colours
        '
        Me.iii_colours.BackColor = System.Drawing.Color.Transparent
        Me.iii_colours.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.iii_colours.Font = New System.Drawing.Font("Microsoft YaHei UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iii_colours.Location = New System.Drawing.Point(12, 425)
        Me.iii_colours.Name = "iii_colours"
        Me.iii_colours.Size = New System.Drawing.Size(40, 23)
        Me.iii_colours.TabIndex = 1
        Me.iii_colours.Text = "III"
        Me.iii_colours.UseVisualStyleBackColor = False
        '
        'vc_colours
        '
        Me.vc_colours.BackColor = System.Drawing.Color.Transparent
        Me.vc_colours.BackgroundImage = Global.XML_Builder.My.Resources.Resources.VC
        Me.vc_colours.Font = New System.Drawing.Font("Rage Italic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vc_colours.Location = New System.Drawing.Point(58, 425)
        Me.vc_colours.Name = "vc_colours"
        Me.vc_colours.Size = New System.Drawing.Size(40, 23)
        Me.vc_colours.TabIndex = 2
        Me.vc_colours.UseVisualStyleBackColor = False
        '
        'sa_colours
        '
        Me.sa_colours.BackgroundImage = Global.XML_Builder.My.Resources.Resources.SA
        Me.sa_colours.Font = New System.Drawing.Font("Old English Text MT", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sa_colours.Location = New System.Drawing.Point(104, 425)
        Me.sa_colours.Name = "sa_colours"
        Me.sa_colours.Size = New System.Drawing.Size(40, 23)
        Me.sa_colours.TabIndex = 3
        Me.sa_colours.UseVisualStyleBackColor = True
        '
        'iv_colours
        '
        Me.iv_colours.Font = New System.Drawing.Font("Microsoft YaHei UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iv_colours.Location = New System.Drawing.Point(150, 425)
        Me.iv_colours.Name = "iv_colours"
        Me.iv_colours.Size = New System.Drawing.Size(40, 23)
        Me.iv_colours.TabIndex = 4
        Me.iv_colours.Text = "IV"
        Me.iv_colours.UseVisualStyleBackColor = True
        '
        'addnew_colour_btn
        '
        Me.addnew_colour_btn.Location = New System.Drawing.Point(12, 47)
        Me.addnew_colour_btn.Name = "addnew_colour_btn"
        Me.addnew_colour_btn.Size = New System.Drawing.Size(99, 23)
        Me.addnew_colour_btn.TabIndex = 14
        Me.addnew_colour_btn.Text = "Add Colour/s"
        Me.addnew_colour_btn.UseVisualStyleBackColor = True
        '
        'remove_colour_btn
        '
        Me.remove_colour_btn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.remove_colour_btn.Location = New System.Drawing.Point(12, 76)
        Me.remove_colour_btn.Name = "remove_colour_btn"
        Me.remove_colour_btn.Size = New System.Drawing.Size(99, 23)
        Me.remove_colour_btn.TabIndex = 15
        Me.remove_colour_btn.Text = "Remove Colour/s"
        Me.remove_colour_btn.UseVisualStyleBackColor = True
        '
        'btn_savecarcols
        '
        Me.btn_savecarcols.Location = New System.Drawing.Point(12, 627)
        Me.btn_savecarcols.Name = "btn_savecarcols"
        Me.btn_savecarcols.Size = New System.Drawing.Size(431, 30)
        Me.btn_savecarcols.TabIndex = 6
        Me.btn_savecarcols.Text = "Save All Changes To Main Window"
        Me.btn_savecarcols.UseVisualStyleBackColor = True
        '
        'v_colours
        '
        Me.v_colours.BackgroundImage = Global.XML_Builder.My.Resources.Resources.V
        Me.v_colours.Font = New System.Drawing.Font("Century", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v_colours.Location = New System.Drawing.Point(196, 425)
        Me.v_colours.Name = "v_colours"
        Me.v_colours.Size = New System.Drawing.Size(40, 23)
        Me.v_colours.TabIndex = 5
        Me.v_colours.UseVisualStyleBackColor = True
        '
        'user_colours
        '
        Me.user_colours.Location = New System.Drawing.Point(358, 425)
        Me.user_colours.Name = "user_colours"
        Me.user_colours.Size = New System.Drawing.Size(109, 23)
        Me.user_colours.TabIndex = 15
        Me.user_colours.Text = "User Made Carcols"
        Me.user_colours.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBox1)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.custom_deletecols)
        Me.GroupBox4.Controls.Add(Me.txt_selecteddispl)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.add_color_stepper)
        Me.GroupBox4.Controls.Add(Me.addnew_colour_btn)
        Me.GroupBox4.Controls.Add(Me.remove_colour_btn)
        Me.GroupBox4.Controls.Add(Me.TrackBar1)
        Me.GroupBox4.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox4.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox4.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox4.Controls.Add(Me.hex_read)
        Me.GroupBox4.Controls.Add(Me.txt_hexbox)
        Me.GroupBox4.Controls.Add(Me.btn_colourset)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.txtbx_coldispla)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.TrackBar3)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.TrackBar2)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.ShapeContainer2)
        Me.GroupBox4.Location = New System.Drawing.Point(449, 472)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(481, 185)
        Me.GroupBox4.TabIndex = 19
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Custom Colour Charts"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(86, 21)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(147, 20)
        Me.TextBox1.TabIndex = 23
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(319, 144)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(19, 13)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "<<"
        '
        'custom_deletecols
        '
        Me.custom_deletecols.Enabled = False
        Me.custom_deletecols.Location = New System.Drawing.Point(183, 76)
        Me.custom_deletecols.Name = "custom_deletecols"
        Me.custom_deletecols.Size = New System.Drawing.Size(50, 23)
        Me.custom_deletecols.TabIndex = 25
        Me.custom_deletecols.Text = "Delete"
        Me.custom_deletecols.UseVisualStyleBackColor = True
        '
        'txt_selecteddispl
        '
        Me.txt_selecteddispl.BackColor = System.Drawing.Color.White
        Me.txt_selecteddispl.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txt_selecteddispl.Enabled = False
        Me.txt_selecteddispl.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_selecteddispl.ForeColor = System.Drawing.Color.Black
        Me.txt_selecteddispl.Location = New System.Drawing.Point(262, 136)
        Me.txt_selecteddispl.Name = "txt_selecteddispl"
        Me.txt_selecteddispl.Size = New System.Drawing.Size(55, 30)
        Me.txt_selecteddispl.TabIndex = 32
        Me.txt_selecteddispl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(9, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(71, 13)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Colour Name:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(131, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(46, 13)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Amount:"
        '
        'add_color_stepper
        '
        Me.add_color_stepper.Location = New System.Drawing.Point(183, 50)
        Me.add_color_stepper.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.add_color_stepper.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.add_color_stepper.Name = "add_color_stepper"
        Me.add_color_stepper.Size = New System.Drawing.Size(50, 20)
        Me.add_color_stepper.TabIndex = 22
        Me.add_color_stepper.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.BackColor = System.Drawing.Color.Black
        Me.TrackBar1.Location = New System.Drawing.Point(283, 22)
        Me.TrackBar1.Maximum = 255
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(112, 21)
        Me.TrackBar1.TabIndex = 8
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(401, 22)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDown1.TabIndex = 0
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(401, 48)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDown2.TabIndex = 1
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Location = New System.Drawing.Point(401, 74)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDown3.TabIndex = 2
        '
        'hex_read
        '
        Me.hex_read.Location = New System.Drawing.Point(350, 99)
        Me.hex_read.Name = "hex_read"
        Me.hex_read.Size = New System.Drawing.Size(45, 21)
        Me.hex_read.TabIndex = 20
        Me.hex_read.Text = "Read"
        Me.hex_read.UseVisualStyleBackColor = True
        '
        'txt_hexbox
        '
        Me.txt_hexbox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_hexbox.Location = New System.Drawing.Point(401, 100)
        Me.txt_hexbox.MaxLength = 6
        Me.txt_hexbox.Name = "txt_hexbox"
        Me.txt_hexbox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txt_hexbox.Size = New System.Drawing.Size(64, 20)
        Me.txt_hexbox.TabIndex = 3
        '
        'btn_colourset
        '
        Me.btn_colourset.Location = New System.Drawing.Point(401, 140)
        Me.btn_colourset.Name = "btn_colourset"
        Me.btn_colourset.Size = New System.Drawing.Size(64, 23)
        Me.btn_colourset.TabIndex = 14
        Me.btn_colourset.Text = "Set"
        Me.btn_colourset.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(259, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "R:"
        '
        'txtbx_coldispla
        '
        Me.txtbx_coldispla.BackColor = System.Drawing.Color.Black
        Me.txtbx_coldispla.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtbx_coldispla.Enabled = False
        Me.txtbx_coldispla.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbx_coldispla.Location = New System.Drawing.Point(340, 136)
        Me.txtbx_coldispla.Name = "txtbx_coldispla"
        Me.txtbx_coldispla.ReadOnly = True
        Me.txtbx_coldispla.Size = New System.Drawing.Size(55, 30)
        Me.txtbx_coldispla.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(259, 50)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "G:"
        '
        'TrackBar3
        '
        Me.TrackBar3.AutoSize = False
        Me.TrackBar3.BackColor = System.Drawing.Color.Black
        Me.TrackBar3.Location = New System.Drawing.Point(283, 74)
        Me.TrackBar3.Maximum = 255
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(112, 20)
        Me.TrackBar3.TabIndex = 10
        Me.TrackBar3.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(259, 76)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 13)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "B:"
        '
        'TrackBar2
        '
        Me.TrackBar2.AutoSize = False
        Me.TrackBar2.BackColor = System.Drawing.Color.Black
        Me.TrackBar2.Location = New System.Drawing.Point(283, 48)
        Me.TrackBar2.Maximum = 255
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(112, 20)
        Me.TrackBar2.TabIndex = 9
        Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(259, 103)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 13)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Hex:"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape4, Me.LineShape3})
        Me.ShapeContainer2.Size = New System.Drawing.Size(475, 166)
        Me.ShapeContainer2.TabIndex = 37
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape4
        '
        Me.LineShape4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 243
        Me.LineShape4.X2 = 243
        Me.LineShape4.Y1 = 3
        Me.LineShape4.Y2 = 153
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.Color.White
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 244
        Me.LineShape3.X2 = 244
        Me.LineShape3.Y1 = 4
        Me.LineShape3.Y2 = 153
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(951, 28)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(124, 23)
        Me.Button7.TabIndex = 16
        Me.Button7.Text = "Save Custom Chart File"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'lbl_multiselectde
        '
        Me.lbl_multiselectde.AutoSize = True
        Me.lbl_multiselectde.BackColor = System.Drawing.Color.White
        Me.lbl_multiselectde.ForeColor = System.Drawing.Color.Red
        Me.lbl_multiselectde.Location = New System.Drawing.Point(242, 23)
        Me.lbl_multiselectde.Name = "lbl_multiselectde"
        Me.lbl_multiselectde.Size = New System.Drawing.Size(191, 13)
        Me.lbl_multiselectde.TabIndex = 22
        Me.lbl_multiselectde.Text = "** Multiselect Delete Mode Activated **"
        Me.lbl_multiselectde.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GroupBox7)
        Me.GroupBox6.Controls.Add(Me.Carcol16Colour_4)
        Me.GroupBox6.Controls.Add(Me.cb_carcol1)
        Me.GroupBox6.Controls.Add(Me.Carcol16Colour_3)
        Me.GroupBox6.Controls.Add(Me.Ecarcol1)
        Me.GroupBox6.Controls.Add(Me.Carcol16Colour_2)
        Me.GroupBox6.Controls.Add(Me.Ecarcol2)
        Me.GroupBox6.Controls.Add(Me.Carcol16Colour_1)
        Me.GroupBox6.Controls.Add(Me.Ecarcol3)
        Me.GroupBox6.Controls.Add(Me.Carcol15Colour_4)
        Me.GroupBox6.Controls.Add(Me.Ecarcol4)
        Me.GroupBox6.Controls.Add(Me.Carcol15Colour_3)
        Me.GroupBox6.Controls.Add(Me.Ecarcol5)
        Me.GroupBox6.Controls.Add(Me.Carcol15Colour_2)
        Me.GroupBox6.Controls.Add(Me.Ecarcol6)
        Me.GroupBox6.Controls.Add(Me.Carcol15Colour_1)
        Me.GroupBox6.Controls.Add(Me.Ecarcol7)
        Me.GroupBox6.Controls.Add(Me.Carcol14Colour_4)
        Me.GroupBox6.Controls.Add(Me.Ecarcol8)
        Me.GroupBox6.Controls.Add(Me.Carcol14Colour_3)
        Me.GroupBox6.Controls.Add(Me.Ecarcol9)
        Me.GroupBox6.Controls.Add(Me.Carcol14Colour_2)
        Me.GroupBox6.Controls.Add(Me.Ecarcol10)
        Me.GroupBox6.Controls.Add(Me.Carcol14Colour_1)
        Me.GroupBox6.Controls.Add(Me.Ecarcol11)
        Me.GroupBox6.Controls.Add(Me.Carcol13Colour_4)
        Me.GroupBox6.Controls.Add(Me.Ecarcol12)
        Me.GroupBox6.Controls.Add(Me.Carcol13Colour_3)
        Me.GroupBox6.Controls.Add(Me.Ecarcol13)
        Me.GroupBox6.Controls.Add(Me.Carcol13Colour_2)
        Me.GroupBox6.Controls.Add(Me.Ecarcol14)
        Me.GroupBox6.Controls.Add(Me.Carcol13Colour_1)
        Me.GroupBox6.Controls.Add(Me.Ecarcol15)
        Me.GroupBox6.Controls.Add(Me.Carcol12Colour_4)
        Me.GroupBox6.Controls.Add(Me.Ecarcol16)
        Me.GroupBox6.Controls.Add(Me.Carcol12Colour_3)
        Me.GroupBox6.Controls.Add(Me.combo_coltyp1)
        Me.GroupBox6.Controls.Add(Me.Carcol12Colour_2)
        Me.GroupBox6.Controls.Add(Me.combo_coltyp2)
        Me.GroupBox6.Controls.Add(Me.Carcol12Colour_1)
        Me.GroupBox6.Controls.Add(Me.combo_coltyp3)
        Me.GroupBox6.Controls.Add(Me.Carcol11Colour_4)
        Me.GroupBox6.Controls.Add(Me.combo_coltyp4)
        Me.GroupBox6.Controls.Add(Me.Carcol11Colour_3)
        Me.GroupBox6.Controls.Add(Me.combo_coltyp5)
        Me.GroupBox6.Controls.Add(Me.Carcol11Colour_2)
        Me.GroupBox6.Controls.Add(Me.combo_coltyp6)
        Me.GroupBox6.Controls.Add(Me.Carcol11Colour_1)
        Me.GroupBox6.Controls.Add(Me.combo_coltyp7)
        Me.GroupBox6.Controls.Add(Me.Carcol10Colour_4)
        Me.GroupBox6.Controls.Add(Me.combo_coltyp8)
        Me.GroupBox6.Controls.Add(Me.Carcol10Colour_3)
        Me.GroupBox6.Controls.Add(Me.combo_coltyp9)
        Me.GroupBox6.Controls.Add(Me.Carcol10Colour_2)
        Me.GroupBox6.Controls.Add(Me.combo_coltyp10)
        Me.GroupBox6.Controls.Add(Me.Carcol10Colour_1)
        Me.GroupBox6.Controls.Add(Me.combo_coltyp11)
        Me.GroupBox6.Controls.Add(Me.Carcol9Colour_4)
        Me.GroupBox6.Controls.Add(Me.combo_coltyp12)
        Me.GroupBox6.Controls.Add(Me.Carcol9Colour_3)
        Me.GroupBox6.Controls.Add(Me.combo_coltyp13)
        Me.GroupBox6.Controls.Add(Me.Carcol9Colour_2)
        Me.GroupBox6.Controls.Add(Me.combo_coltyp14)
        Me.GroupBox6.Controls.Add(Me.Carcol9Colour_1)
        Me.GroupBox6.Controls.Add(Me.combo_coltyp15)
        Me.GroupBox6.Controls.Add(Me.Carcol8Colour_4)
        Me.GroupBox6.Controls.Add(Me.combo_coltyp16)
        Me.GroupBox6.Controls.Add(Me.Carcol6Colour_4)
        Me.GroupBox6.Controls.Add(Me.cb_carcol2)
        Me.GroupBox6.Controls.Add(Me.Carcol8Colour_3)
        Me.GroupBox6.Controls.Add(Me.cb_carcol3)
        Me.GroupBox6.Controls.Add(Me.Carcol6Colour_3)
        Me.GroupBox6.Controls.Add(Me.cb_carcol4)
        Me.GroupBox6.Controls.Add(Me.Carcol8Colour_2)
        Me.GroupBox6.Controls.Add(Me.cb_carcol5)
        Me.GroupBox6.Controls.Add(Me.Carcol6Colour_2)
        Me.GroupBox6.Controls.Add(Me.cb_carcol6)
        Me.GroupBox6.Controls.Add(Me.Carcol8Colour_1)
        Me.GroupBox6.Controls.Add(Me.cb_carcol7)
        Me.GroupBox6.Controls.Add(Me.Carcol6Colour_1)
        Me.GroupBox6.Controls.Add(Me.cb_carcol8)
        Me.GroupBox6.Controls.Add(Me.Carcol7Colour_4)
        Me.GroupBox6.Controls.Add(Me.cb_carcol9)
        Me.GroupBox6.Controls.Add(Me.Carcol5Colour_4)
        Me.GroupBox6.Controls.Add(Me.cb_carcol10)
        Me.GroupBox6.Controls.Add(Me.Carcol7Colour_3)
        Me.GroupBox6.Controls.Add(Me.cb_carcol11)
        Me.GroupBox6.Controls.Add(Me.Carcol5Colour_3)
        Me.GroupBox6.Controls.Add(Me.cb_carcol12)
        Me.GroupBox6.Controls.Add(Me.Carcol7Colour_2)
        Me.GroupBox6.Controls.Add(Me.cb_carcol13)
        Me.GroupBox6.Controls.Add(Me.Carcol5Colour_2)
        Me.GroupBox6.Controls.Add(Me.cb_carcol14)
        Me.GroupBox6.Controls.Add(Me.Carcol7Colour_1)
        Me.GroupBox6.Controls.Add(Me.cb_carcol15)
        Me.GroupBox6.Controls.Add(Me.Carcol5Colour_1)
        Me.GroupBox6.Controls.Add(Me.cb_carcol16)
        Me.GroupBox6.Controls.Add(Me.Carcol4Colour_4)
        Me.GroupBox6.Controls.Add(Me.Carcol1Colour_1)
        Me.GroupBox6.Controls.Add(Me.Carcol4Colour_3)
        Me.GroupBox6.Controls.Add(Me.Carcol1Colour_2)
        Me.GroupBox6.Controls.Add(Me.Carcol4Colour_2)
        Me.GroupBox6.Controls.Add(Me.Carcol1Colour_3)
        Me.GroupBox6.Controls.Add(Me.Carcol4Colour_1)
        Me.GroupBox6.Controls.Add(Me.Carcol1Colour_4)
        Me.GroupBox6.Controls.Add(Me.Carcol3Colour_4)
        Me.GroupBox6.Controls.Add(Me.Carcol2Colour_1)
        Me.GroupBox6.Controls.Add(Me.Carcol3Colour_3)
        Me.GroupBox6.Controls.Add(Me.Carcol2Colour_2)
        Me.GroupBox6.Controls.Add(Me.Carcol3Colour_2)
        Me.GroupBox6.Controls.Add(Me.Carcol2Colour_3)
        Me.GroupBox6.Controls.Add(Me.Carcol3Colour_1)
        Me.GroupBox6.Controls.Add(Me.Carcol2Colour_4)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(431, 609)
        Me.GroupBox6.TabIndex = 23
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Carcols"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.CDE_btn_convertallcarcols)
        Me.GroupBox7.Controls.Add(Me.CarcolWarning_lbl)
        Me.GroupBox7.Controls.Add(Me.btn_help_convertcarcol)
        Me.GroupBox7.Controls.Add(Me.CDE_PrintRGB)
        Me.GroupBox7.Controls.Add(Me.CDE_SaveCarcolBtn)
        Me.GroupBox7.Controls.Add(Me.CDE_LoadCarcolBtn)
        Me.GroupBox7.Controls.Add(Me.Label30)
        Me.GroupBox7.Controls.Add(Me.Label29)
        Me.GroupBox7.Controls.Add(Me.Label28)
        Me.GroupBox7.Controls.Add(Me.Label27)
        Me.GroupBox7.Controls.Add(Me.CDE_Col4RGB)
        Me.GroupBox7.Controls.Add(Me.CDE_Col3RGB)
        Me.GroupBox7.Controls.Add(Me.CDE_Col2RGB)
        Me.GroupBox7.Controls.Add(Me.CDE_Col1RGB)
        Me.GroupBox7.Controls.Add(Me.CDE_Textbox)
        Me.GroupBox7.Controls.Add(Me.Label26)
        Me.GroupBox7.Controls.Add(Me.Label25)
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Controls.Add(Me.Label23)
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.GroupBox7.Controls.Add(Me.CDEcombo_carcoltype)
        Me.GroupBox7.Controls.Add(Me.CDE_Col4)
        Me.GroupBox7.Controls.Add(Me.CDE_Col3)
        Me.GroupBox7.Controls.Add(Me.CDE_Col2)
        Me.GroupBox7.Controls.Add(Me.CDE_Col1)
        Me.GroupBox7.Controls.Add(Me.CDEcombo_carcolnum)
        Me.GroupBox7.Location = New System.Drawing.Point(19, 381)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(393, 218)
        Me.GroupBox7.TabIndex = 259
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Editor"
        '
        'CDE_btn_convertallcarcols
        '
        Me.CDE_btn_convertallcarcols.Location = New System.Drawing.Point(177, 157)
        Me.CDE_btn_convertallcarcols.Name = "CDE_btn_convertallcarcols"
        Me.CDE_btn_convertallcarcols.Size = New System.Drawing.Size(54, 23)
        Me.CDE_btn_convertallcarcols.TabIndex = 62
        Me.CDE_btn_convertallcarcols.Text = "A.C.A.C"
        Me.CDE_btn_convertallcarcols.UseVisualStyleBackColor = True
        '
        'CarcolWarning_lbl
        '
        Me.CarcolWarning_lbl.AutoSize = True
        Me.CarcolWarning_lbl.ForeColor = System.Drawing.Color.Red
        Me.CarcolWarning_lbl.Location = New System.Drawing.Point(10, 102)
        Me.CarcolWarning_lbl.Name = "CarcolWarning_lbl"
        Me.CarcolWarning_lbl.Size = New System.Drawing.Size(39, 13)
        Me.CarcolWarning_lbl.TabIndex = 61
        Me.CarcolWarning_lbl.Text = "Label1"
        '
        'btn_help_convertcarcol
        '
        Me.btn_help_convertcarcol.Location = New System.Drawing.Point(152, 157)
        Me.btn_help_convertcarcol.Name = "btn_help_convertcarcol"
        Me.btn_help_convertcarcol.Size = New System.Drawing.Size(19, 23)
        Me.btn_help_convertcarcol.TabIndex = 60
        Me.btn_help_convertcarcol.Text = "?"
        Me.btn_help_convertcarcol.UseVisualStyleBackColor = True
        '
        'CDE_PrintRGB
        '
        Me.CDE_PrintRGB.Location = New System.Drawing.Point(10, 157)
        Me.CDE_PrintRGB.Name = "CDE_PrintRGB"
        Me.CDE_PrintRGB.Size = New System.Drawing.Size(136, 23)
        Me.CDE_PrintRGB.TabIndex = 57
        Me.CDE_PrintRGB.Text = "Convert Carcol to RGB"
        Me.CDE_PrintRGB.UseVisualStyleBackColor = True
        '
        'CDE_SaveCarcolBtn
        '
        Me.CDE_SaveCarcolBtn.Location = New System.Drawing.Point(99, 19)
        Me.CDE_SaveCarcolBtn.Name = "CDE_SaveCarcolBtn"
        Me.CDE_SaveCarcolBtn.Size = New System.Drawing.Size(75, 23)
        Me.CDE_SaveCarcolBtn.TabIndex = 56
        Me.CDE_SaveCarcolBtn.Text = "Save Carcol"
        Me.CDE_SaveCarcolBtn.UseVisualStyleBackColor = True
        '
        'CDE_LoadCarcolBtn
        '
        Me.CDE_LoadCarcolBtn.Location = New System.Drawing.Point(10, 19)
        Me.CDE_LoadCarcolBtn.Name = "CDE_LoadCarcolBtn"
        Me.CDE_LoadCarcolBtn.Size = New System.Drawing.Size(75, 23)
        Me.CDE_LoadCarcolBtn.TabIndex = 55
        Me.CDE_LoadCarcolBtn.Text = "Load Carcol"
        Me.CDE_LoadCarcolBtn.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(237, 163)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(72, 13)
        Me.Label30.TabIndex = 54
        Me.Label30.Text = "Colour 4 RGB"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(237, 137)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(72, 13)
        Me.Label29.TabIndex = 53
        Me.Label29.Text = "Colour 3 RGB"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(237, 111)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(72, 13)
        Me.Label28.TabIndex = 52
        Me.Label28.Text = "Colour 2 RGB"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(237, 85)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(72, 13)
        Me.Label27.TabIndex = 51
        Me.Label27.Text = "Colour 1 RGB"
        '
        'CDE_Col4RGB
        '
        Me.CDE_Col4RGB.Location = New System.Drawing.Point(311, 160)
        Me.CDE_Col4RGB.Name = "CDE_Col4RGB"
        Me.CDE_Col4RGB.ReadOnly = True
        Me.CDE_Col4RGB.Size = New System.Drawing.Size(70, 20)
        Me.CDE_Col4RGB.TabIndex = 50
        '
        'CDE_Col3RGB
        '
        Me.CDE_Col3RGB.Location = New System.Drawing.Point(311, 134)
        Me.CDE_Col3RGB.Name = "CDE_Col3RGB"
        Me.CDE_Col3RGB.ReadOnly = True
        Me.CDE_Col3RGB.Size = New System.Drawing.Size(70, 20)
        Me.CDE_Col3RGB.TabIndex = 49
        '
        'CDE_Col2RGB
        '
        Me.CDE_Col2RGB.Location = New System.Drawing.Point(311, 108)
        Me.CDE_Col2RGB.Name = "CDE_Col2RGB"
        Me.CDE_Col2RGB.ReadOnly = True
        Me.CDE_Col2RGB.Size = New System.Drawing.Size(70, 20)
        Me.CDE_Col2RGB.TabIndex = 48
        '
        'CDE_Col1RGB
        '
        Me.CDE_Col1RGB.Location = New System.Drawing.Point(311, 82)
        Me.CDE_Col1RGB.Name = "CDE_Col1RGB"
        Me.CDE_Col1RGB.ReadOnly = True
        Me.CDE_Col1RGB.Size = New System.Drawing.Size(70, 20)
        Me.CDE_Col1RGB.TabIndex = 47
        '
        'CDE_Textbox
        '
        Me.CDE_Textbox.Location = New System.Drawing.Point(78, 188)
        Me.CDE_Textbox.Name = "CDE_Textbox"
        Me.CDE_Textbox.Size = New System.Drawing.Size(303, 20)
        Me.CDE_Textbox.TabIndex = 46
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(10, 191)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(51, 13)
        Me.Label26.TabIndex = 45
        Me.Label26.Text = "Text Line"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(339, 57)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(46, 13)
        Me.Label25.TabIndex = 44
        Me.Label25.Text = "Colour 4"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(289, 57)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(46, 13)
        Me.Label24.TabIndex = 43
        Me.Label24.Text = "Colour 3"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(240, 57)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(46, 13)
        Me.Label23.TabIndex = 42
        Me.Label23.Text = "Colour 2"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(190, 57)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(46, 13)
        Me.Label22.TabIndex = 41
        Me.Label22.Text = "Colour 1"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 83)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 13)
        Me.Label21.TabIndex = 40
        Me.Label21.Text = "Carcol Type"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 55)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(37, 13)
        Me.Label20.TabIndex = 39
        Me.Label20.Text = "Carcol"
        '
        'CDEcombo_carcoltype
        '
        Me.CDEcombo_carcoltype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CDEcombo_carcoltype.FormattingEnabled = True
        Me.CDEcombo_carcoltype.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.CDEcombo_carcoltype.Location = New System.Drawing.Point(78, 79)
        Me.CDEcombo_carcoltype.Name = "CDEcombo_carcoltype"
        Me.CDEcombo_carcoltype.Size = New System.Drawing.Size(96, 21)
        Me.CDEcombo_carcoltype.TabIndex = 38
        '
        'CDE_Col4
        '
        Me.CDE_Col4.Appearance = System.Windows.Forms.Appearance.Button
        Me.CDE_Col4.AutoSize = True
        Me.CDE_Col4.BackColor = System.Drawing.Color.White
        Me.CDE_Col4.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CDE_Col4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CDE_Col4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CDE_Col4.Location = New System.Drawing.Point(341, 14)
        Me.CDE_Col4.MaximumSize = New System.Drawing.Size(40, 40)
        Me.CDE_Col4.MinimumSize = New System.Drawing.Size(40, 40)
        Me.CDE_Col4.Name = "CDE_Col4"
        Me.CDE_Col4.Size = New System.Drawing.Size(40, 40)
        Me.CDE_Col4.TabIndex = 37
        Me.CDE_Col4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CDE_Col4.UseVisualStyleBackColor = False
        '
        'CDE_Col3
        '
        Me.CDE_Col3.Appearance = System.Windows.Forms.Appearance.Button
        Me.CDE_Col3.AutoSize = True
        Me.CDE_Col3.BackColor = System.Drawing.Color.White
        Me.CDE_Col3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CDE_Col3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CDE_Col3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CDE_Col3.Location = New System.Drawing.Point(291, 14)
        Me.CDE_Col3.MaximumSize = New System.Drawing.Size(40, 40)
        Me.CDE_Col3.MinimumSize = New System.Drawing.Size(40, 40)
        Me.CDE_Col3.Name = "CDE_Col3"
        Me.CDE_Col3.Size = New System.Drawing.Size(40, 40)
        Me.CDE_Col3.TabIndex = 36
        Me.CDE_Col3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CDE_Col3.UseVisualStyleBackColor = False
        '
        'CDE_Col2
        '
        Me.CDE_Col2.Appearance = System.Windows.Forms.Appearance.Button
        Me.CDE_Col2.AutoSize = True
        Me.CDE_Col2.BackColor = System.Drawing.Color.White
        Me.CDE_Col2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CDE_Col2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CDE_Col2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CDE_Col2.Location = New System.Drawing.Point(241, 14)
        Me.CDE_Col2.MaximumSize = New System.Drawing.Size(40, 40)
        Me.CDE_Col2.MinimumSize = New System.Drawing.Size(40, 40)
        Me.CDE_Col2.Name = "CDE_Col2"
        Me.CDE_Col2.Size = New System.Drawing.Size(40, 40)
        Me.CDE_Col2.TabIndex = 35
        Me.CDE_Col2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CDE_Col2.UseVisualStyleBackColor = False
        '
        'CDE_Col1
        '
        Me.CDE_Col1.Appearance = System.Windows.Forms.Appearance.Button
        Me.CDE_Col1.AutoSize = True
        Me.CDE_Col1.BackColor = System.Drawing.Color.White
        Me.CDE_Col1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CDE_Col1.Checked = True
        Me.CDE_Col1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CDE_Col1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CDE_Col1.Location = New System.Drawing.Point(191, 14)
        Me.CDE_Col1.MaximumSize = New System.Drawing.Size(40, 40)
        Me.CDE_Col1.MinimumSize = New System.Drawing.Size(40, 40)
        Me.CDE_Col1.Name = "CDE_Col1"
        Me.CDE_Col1.Size = New System.Drawing.Size(40, 40)
        Me.CDE_Col1.TabIndex = 34
        Me.CDE_Col1.TabStop = True
        Me.CDE_Col1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CDE_Col1.UseVisualStyleBackColor = False
        '
        'CDEcombo_carcolnum
        '
        Me.CDEcombo_carcolnum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CDEcombo_carcolnum.FormattingEnabled = True
        Me.CDEcombo_carcolnum.Items.AddRange(New Object() {"Carcol 1", "Carcol 2", "Carcol 3", "Carcol 4", "Carcol 5", "Carcol 6", "Carcol 7", "Carcol 8", "Carcol 9", "Carcol 10", "Carcol 11", "Carcol 12", "Carcol 13", "Carcol 14", "Carcol 15", "Carcol 16"})
        Me.CDEcombo_carcolnum.Location = New System.Drawing.Point(78, 52)
        Me.CDEcombo_carcolnum.Name = "CDEcombo_carcolnum"
        Me.CDEcombo_carcolnum.Size = New System.Drawing.Size(96, 21)
        Me.CDEcombo_carcolnum.TabIndex = 25
        '
        'Carcol16Colour_4
        '
        Me.Carcol16Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol16Colour_4.Enabled = False
        Me.Carcol16Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol16Colour_4.ForeColor = System.Drawing.Color.Black
        Me.Carcol16Colour_4.Location = New System.Drawing.Point(391, 349)
        Me.Carcol16Colour_4.Name = "Carcol16Colour_4"
        Me.Carcol16Colour_4.ReadOnly = True
        Me.Carcol16Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol16Colour_4.TabIndex = 258
        Me.Carcol16Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cb_carcol1
        '
        Me.cb_carcol1.AutoSize = True
        Me.cb_carcol1.Location = New System.Drawing.Point(14, 21)
        Me.cb_carcol1.Name = "cb_carcol1"
        Me.cb_carcol1.Size = New System.Drawing.Size(65, 17)
        Me.cb_carcol1.TabIndex = 164
        Me.cb_carcol1.Text = "Colour 1"
        Me.cb_carcol1.UseVisualStyleBackColor = True
        '
        'Carcol16Colour_3
        '
        Me.Carcol16Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol16Colour_3.Enabled = False
        Me.Carcol16Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol16Colour_3.ForeColor = System.Drawing.Color.Black
        Me.Carcol16Colour_3.Location = New System.Drawing.Point(359, 349)
        Me.Carcol16Colour_3.Name = "Carcol16Colour_3"
        Me.Carcol16Colour_3.ReadOnly = True
        Me.Carcol16Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol16Colour_3.TabIndex = 257
        Me.Carcol16Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ecarcol1
        '
        Me.Ecarcol1.Location = New System.Drawing.Point(159, 19)
        Me.Ecarcol1.Name = "Ecarcol1"
        Me.Ecarcol1.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol1.TabIndex = 148
        '
        'Carcol16Colour_2
        '
        Me.Carcol16Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol16Colour_2.Enabled = False
        Me.Carcol16Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol16Colour_2.ForeColor = System.Drawing.Color.Black
        Me.Carcol16Colour_2.Location = New System.Drawing.Point(327, 349)
        Me.Carcol16Colour_2.Name = "Carcol16Colour_2"
        Me.Carcol16Colour_2.ReadOnly = True
        Me.Carcol16Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol16Colour_2.TabIndex = 256
        Me.Carcol16Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ecarcol2
        '
        Me.Ecarcol2.Location = New System.Drawing.Point(159, 41)
        Me.Ecarcol2.Name = "Ecarcol2"
        Me.Ecarcol2.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol2.TabIndex = 149
        '
        'Carcol16Colour_1
        '
        Me.Carcol16Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol16Colour_1.Enabled = False
        Me.Carcol16Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol16Colour_1.ForeColor = System.Drawing.Color.Black
        Me.Carcol16Colour_1.Location = New System.Drawing.Point(295, 349)
        Me.Carcol16Colour_1.Name = "Carcol16Colour_1"
        Me.Carcol16Colour_1.ReadOnly = True
        Me.Carcol16Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol16Colour_1.TabIndex = 255
        Me.Carcol16Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ecarcol3
        '
        Me.Ecarcol3.Location = New System.Drawing.Point(159, 63)
        Me.Ecarcol3.Name = "Ecarcol3"
        Me.Ecarcol3.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol3.TabIndex = 150
        '
        'Carcol15Colour_4
        '
        Me.Carcol15Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol15Colour_4.Enabled = False
        Me.Carcol15Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol15Colour_4.ForeColor = System.Drawing.Color.Black
        Me.Carcol15Colour_4.Location = New System.Drawing.Point(391, 327)
        Me.Carcol15Colour_4.Name = "Carcol15Colour_4"
        Me.Carcol15Colour_4.ReadOnly = True
        Me.Carcol15Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol15Colour_4.TabIndex = 254
        Me.Carcol15Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ecarcol4
        '
        Me.Ecarcol4.Location = New System.Drawing.Point(159, 85)
        Me.Ecarcol4.Name = "Ecarcol4"
        Me.Ecarcol4.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol4.TabIndex = 151
        '
        'Carcol15Colour_3
        '
        Me.Carcol15Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol15Colour_3.Enabled = False
        Me.Carcol15Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol15Colour_3.ForeColor = System.Drawing.Color.Black
        Me.Carcol15Colour_3.Location = New System.Drawing.Point(359, 327)
        Me.Carcol15Colour_3.Name = "Carcol15Colour_3"
        Me.Carcol15Colour_3.ReadOnly = True
        Me.Carcol15Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol15Colour_3.TabIndex = 253
        Me.Carcol15Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ecarcol5
        '
        Me.Ecarcol5.Location = New System.Drawing.Point(159, 107)
        Me.Ecarcol5.Name = "Ecarcol5"
        Me.Ecarcol5.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol5.TabIndex = 152
        '
        'Carcol15Colour_2
        '
        Me.Carcol15Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol15Colour_2.Enabled = False
        Me.Carcol15Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol15Colour_2.ForeColor = System.Drawing.Color.Black
        Me.Carcol15Colour_2.Location = New System.Drawing.Point(327, 327)
        Me.Carcol15Colour_2.Name = "Carcol15Colour_2"
        Me.Carcol15Colour_2.ReadOnly = True
        Me.Carcol15Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol15Colour_2.TabIndex = 252
        Me.Carcol15Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ecarcol6
        '
        Me.Ecarcol6.Location = New System.Drawing.Point(159, 129)
        Me.Ecarcol6.Name = "Ecarcol6"
        Me.Ecarcol6.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol6.TabIndex = 153
        '
        'Carcol15Colour_1
        '
        Me.Carcol15Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol15Colour_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Carcol15Colour_1.Enabled = False
        Me.Carcol15Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol15Colour_1.ForeColor = System.Drawing.Color.Black
        Me.Carcol15Colour_1.HideSelection = False
        Me.Carcol15Colour_1.Location = New System.Drawing.Point(295, 327)
        Me.Carcol15Colour_1.Name = "Carcol15Colour_1"
        Me.Carcol15Colour_1.ReadOnly = True
        Me.Carcol15Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol15Colour_1.TabIndex = 251
        Me.Carcol15Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ecarcol7
        '
        Me.Ecarcol7.Location = New System.Drawing.Point(159, 151)
        Me.Ecarcol7.Name = "Ecarcol7"
        Me.Ecarcol7.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol7.TabIndex = 154
        '
        'Carcol14Colour_4
        '
        Me.Carcol14Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol14Colour_4.Enabled = False
        Me.Carcol14Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol14Colour_4.ForeColor = System.Drawing.Color.Black
        Me.Carcol14Colour_4.Location = New System.Drawing.Point(391, 305)
        Me.Carcol14Colour_4.Name = "Carcol14Colour_4"
        Me.Carcol14Colour_4.ReadOnly = True
        Me.Carcol14Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol14Colour_4.TabIndex = 250
        Me.Carcol14Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ecarcol8
        '
        Me.Ecarcol8.Location = New System.Drawing.Point(159, 173)
        Me.Ecarcol8.Name = "Ecarcol8"
        Me.Ecarcol8.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol8.TabIndex = 155
        '
        'Carcol14Colour_3
        '
        Me.Carcol14Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol14Colour_3.Enabled = False
        Me.Carcol14Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol14Colour_3.ForeColor = System.Drawing.Color.Black
        Me.Carcol14Colour_3.Location = New System.Drawing.Point(359, 305)
        Me.Carcol14Colour_3.Name = "Carcol14Colour_3"
        Me.Carcol14Colour_3.ReadOnly = True
        Me.Carcol14Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol14Colour_3.TabIndex = 249
        Me.Carcol14Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ecarcol9
        '
        Me.Ecarcol9.Location = New System.Drawing.Point(159, 195)
        Me.Ecarcol9.Name = "Ecarcol9"
        Me.Ecarcol9.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol9.TabIndex = 156
        '
        'Carcol14Colour_2
        '
        Me.Carcol14Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol14Colour_2.Enabled = False
        Me.Carcol14Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol14Colour_2.ForeColor = System.Drawing.Color.Black
        Me.Carcol14Colour_2.Location = New System.Drawing.Point(327, 305)
        Me.Carcol14Colour_2.Name = "Carcol14Colour_2"
        Me.Carcol14Colour_2.ReadOnly = True
        Me.Carcol14Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol14Colour_2.TabIndex = 248
        Me.Carcol14Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ecarcol10
        '
        Me.Ecarcol10.Location = New System.Drawing.Point(159, 217)
        Me.Ecarcol10.Name = "Ecarcol10"
        Me.Ecarcol10.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol10.TabIndex = 157
        '
        'Carcol14Colour_1
        '
        Me.Carcol14Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol14Colour_1.Enabled = False
        Me.Carcol14Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol14Colour_1.ForeColor = System.Drawing.Color.Black
        Me.Carcol14Colour_1.Location = New System.Drawing.Point(295, 305)
        Me.Carcol14Colour_1.Name = "Carcol14Colour_1"
        Me.Carcol14Colour_1.ReadOnly = True
        Me.Carcol14Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol14Colour_1.TabIndex = 247
        Me.Carcol14Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ecarcol11
        '
        Me.Ecarcol11.Location = New System.Drawing.Point(159, 239)
        Me.Ecarcol11.Name = "Ecarcol11"
        Me.Ecarcol11.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol11.TabIndex = 158
        '
        'Carcol13Colour_4
        '
        Me.Carcol13Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol13Colour_4.Enabled = False
        Me.Carcol13Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol13Colour_4.ForeColor = System.Drawing.Color.Black
        Me.Carcol13Colour_4.Location = New System.Drawing.Point(391, 283)
        Me.Carcol13Colour_4.Name = "Carcol13Colour_4"
        Me.Carcol13Colour_4.ReadOnly = True
        Me.Carcol13Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol13Colour_4.TabIndex = 246
        Me.Carcol13Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ecarcol12
        '
        Me.Ecarcol12.Location = New System.Drawing.Point(159, 261)
        Me.Ecarcol12.Name = "Ecarcol12"
        Me.Ecarcol12.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol12.TabIndex = 159
        '
        'Carcol13Colour_3
        '
        Me.Carcol13Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol13Colour_3.Enabled = False
        Me.Carcol13Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol13Colour_3.ForeColor = System.Drawing.Color.Black
        Me.Carcol13Colour_3.Location = New System.Drawing.Point(359, 283)
        Me.Carcol13Colour_3.Name = "Carcol13Colour_3"
        Me.Carcol13Colour_3.ReadOnly = True
        Me.Carcol13Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol13Colour_3.TabIndex = 245
        Me.Carcol13Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ecarcol13
        '
        Me.Ecarcol13.Location = New System.Drawing.Point(159, 283)
        Me.Ecarcol13.Name = "Ecarcol13"
        Me.Ecarcol13.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol13.TabIndex = 160
        '
        'Carcol13Colour_2
        '
        Me.Carcol13Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol13Colour_2.Enabled = False
        Me.Carcol13Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol13Colour_2.ForeColor = System.Drawing.Color.Black
        Me.Carcol13Colour_2.Location = New System.Drawing.Point(327, 283)
        Me.Carcol13Colour_2.Name = "Carcol13Colour_2"
        Me.Carcol13Colour_2.ReadOnly = True
        Me.Carcol13Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol13Colour_2.TabIndex = 244
        Me.Carcol13Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ecarcol14
        '
        Me.Ecarcol14.Location = New System.Drawing.Point(159, 305)
        Me.Ecarcol14.Name = "Ecarcol14"
        Me.Ecarcol14.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol14.TabIndex = 161
        '
        'Carcol13Colour_1
        '
        Me.Carcol13Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol13Colour_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Carcol13Colour_1.Enabled = False
        Me.Carcol13Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol13Colour_1.ForeColor = System.Drawing.Color.Black
        Me.Carcol13Colour_1.HideSelection = False
        Me.Carcol13Colour_1.Location = New System.Drawing.Point(295, 283)
        Me.Carcol13Colour_1.Name = "Carcol13Colour_1"
        Me.Carcol13Colour_1.ReadOnly = True
        Me.Carcol13Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol13Colour_1.TabIndex = 243
        Me.Carcol13Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ecarcol15
        '
        Me.Ecarcol15.Location = New System.Drawing.Point(159, 327)
        Me.Ecarcol15.Name = "Ecarcol15"
        Me.Ecarcol15.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol15.TabIndex = 162
        '
        'Carcol12Colour_4
        '
        Me.Carcol12Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol12Colour_4.Enabled = False
        Me.Carcol12Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol12Colour_4.ForeColor = System.Drawing.Color.Black
        Me.Carcol12Colour_4.Location = New System.Drawing.Point(391, 261)
        Me.Carcol12Colour_4.Name = "Carcol12Colour_4"
        Me.Carcol12Colour_4.ReadOnly = True
        Me.Carcol12Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol12Colour_4.TabIndex = 242
        Me.Carcol12Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ecarcol16
        '
        Me.Ecarcol16.Location = New System.Drawing.Point(159, 349)
        Me.Ecarcol16.Name = "Ecarcol16"
        Me.Ecarcol16.Size = New System.Drawing.Size(130, 20)
        Me.Ecarcol16.TabIndex = 163
        '
        'Carcol12Colour_3
        '
        Me.Carcol12Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol12Colour_3.Enabled = False
        Me.Carcol12Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol12Colour_3.ForeColor = System.Drawing.Color.Black
        Me.Carcol12Colour_3.Location = New System.Drawing.Point(359, 261)
        Me.Carcol12Colour_3.Name = "Carcol12Colour_3"
        Me.Carcol12Colour_3.ReadOnly = True
        Me.Carcol12Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol12Colour_3.TabIndex = 241
        Me.Carcol12Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combo_coltyp1
        '
        Me.combo_coltyp1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp1.FormattingEnabled = True
        Me.combo_coltyp1.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp1.Location = New System.Drawing.Point(85, 18)
        Me.combo_coltyp1.Name = "combo_coltyp1"
        Me.combo_coltyp1.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp1.TabIndex = 165
        '
        'Carcol12Colour_2
        '
        Me.Carcol12Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol12Colour_2.Enabled = False
        Me.Carcol12Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol12Colour_2.ForeColor = System.Drawing.Color.Black
        Me.Carcol12Colour_2.Location = New System.Drawing.Point(327, 261)
        Me.Carcol12Colour_2.Name = "Carcol12Colour_2"
        Me.Carcol12Colour_2.ReadOnly = True
        Me.Carcol12Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol12Colour_2.TabIndex = 240
        Me.Carcol12Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combo_coltyp2
        '
        Me.combo_coltyp2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp2.FormattingEnabled = True
        Me.combo_coltyp2.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp2.Location = New System.Drawing.Point(85, 41)
        Me.combo_coltyp2.Name = "combo_coltyp2"
        Me.combo_coltyp2.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp2.TabIndex = 166
        '
        'Carcol12Colour_1
        '
        Me.Carcol12Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol12Colour_1.Enabled = False
        Me.Carcol12Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol12Colour_1.ForeColor = System.Drawing.Color.Black
        Me.Carcol12Colour_1.Location = New System.Drawing.Point(295, 261)
        Me.Carcol12Colour_1.Name = "Carcol12Colour_1"
        Me.Carcol12Colour_1.ReadOnly = True
        Me.Carcol12Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol12Colour_1.TabIndex = 239
        Me.Carcol12Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combo_coltyp3
        '
        Me.combo_coltyp3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp3.FormattingEnabled = True
        Me.combo_coltyp3.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp3.Location = New System.Drawing.Point(85, 63)
        Me.combo_coltyp3.Name = "combo_coltyp3"
        Me.combo_coltyp3.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp3.TabIndex = 167
        '
        'Carcol11Colour_4
        '
        Me.Carcol11Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol11Colour_4.Enabled = False
        Me.Carcol11Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol11Colour_4.ForeColor = System.Drawing.Color.Black
        Me.Carcol11Colour_4.Location = New System.Drawing.Point(391, 239)
        Me.Carcol11Colour_4.Name = "Carcol11Colour_4"
        Me.Carcol11Colour_4.ReadOnly = True
        Me.Carcol11Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol11Colour_4.TabIndex = 238
        Me.Carcol11Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combo_coltyp4
        '
        Me.combo_coltyp4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp4.FormattingEnabled = True
        Me.combo_coltyp4.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp4.Location = New System.Drawing.Point(85, 85)
        Me.combo_coltyp4.Name = "combo_coltyp4"
        Me.combo_coltyp4.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp4.TabIndex = 168
        '
        'Carcol11Colour_3
        '
        Me.Carcol11Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol11Colour_3.Enabled = False
        Me.Carcol11Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol11Colour_3.ForeColor = System.Drawing.Color.Black
        Me.Carcol11Colour_3.Location = New System.Drawing.Point(359, 239)
        Me.Carcol11Colour_3.Name = "Carcol11Colour_3"
        Me.Carcol11Colour_3.ReadOnly = True
        Me.Carcol11Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol11Colour_3.TabIndex = 237
        Me.Carcol11Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combo_coltyp5
        '
        Me.combo_coltyp5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp5.FormattingEnabled = True
        Me.combo_coltyp5.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp5.Location = New System.Drawing.Point(85, 107)
        Me.combo_coltyp5.Name = "combo_coltyp5"
        Me.combo_coltyp5.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp5.TabIndex = 169
        '
        'Carcol11Colour_2
        '
        Me.Carcol11Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol11Colour_2.Enabled = False
        Me.Carcol11Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol11Colour_2.ForeColor = System.Drawing.Color.Black
        Me.Carcol11Colour_2.Location = New System.Drawing.Point(327, 239)
        Me.Carcol11Colour_2.Name = "Carcol11Colour_2"
        Me.Carcol11Colour_2.ReadOnly = True
        Me.Carcol11Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol11Colour_2.TabIndex = 236
        Me.Carcol11Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combo_coltyp6
        '
        Me.combo_coltyp6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp6.FormattingEnabled = True
        Me.combo_coltyp6.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp6.Location = New System.Drawing.Point(85, 129)
        Me.combo_coltyp6.Name = "combo_coltyp6"
        Me.combo_coltyp6.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp6.TabIndex = 170
        '
        'Carcol11Colour_1
        '
        Me.Carcol11Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol11Colour_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Carcol11Colour_1.Enabled = False
        Me.Carcol11Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol11Colour_1.ForeColor = System.Drawing.Color.Black
        Me.Carcol11Colour_1.HideSelection = False
        Me.Carcol11Colour_1.Location = New System.Drawing.Point(295, 239)
        Me.Carcol11Colour_1.Name = "Carcol11Colour_1"
        Me.Carcol11Colour_1.ReadOnly = True
        Me.Carcol11Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol11Colour_1.TabIndex = 235
        Me.Carcol11Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combo_coltyp7
        '
        Me.combo_coltyp7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp7.FormattingEnabled = True
        Me.combo_coltyp7.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp7.Location = New System.Drawing.Point(85, 151)
        Me.combo_coltyp7.Name = "combo_coltyp7"
        Me.combo_coltyp7.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp7.TabIndex = 171
        '
        'Carcol10Colour_4
        '
        Me.Carcol10Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol10Colour_4.Enabled = False
        Me.Carcol10Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol10Colour_4.ForeColor = System.Drawing.Color.Black
        Me.Carcol10Colour_4.Location = New System.Drawing.Point(391, 217)
        Me.Carcol10Colour_4.Name = "Carcol10Colour_4"
        Me.Carcol10Colour_4.ReadOnly = True
        Me.Carcol10Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol10Colour_4.TabIndex = 234
        Me.Carcol10Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combo_coltyp8
        '
        Me.combo_coltyp8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp8.FormattingEnabled = True
        Me.combo_coltyp8.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp8.Location = New System.Drawing.Point(85, 173)
        Me.combo_coltyp8.Name = "combo_coltyp8"
        Me.combo_coltyp8.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp8.TabIndex = 172
        '
        'Carcol10Colour_3
        '
        Me.Carcol10Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol10Colour_3.Enabled = False
        Me.Carcol10Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol10Colour_3.ForeColor = System.Drawing.Color.Black
        Me.Carcol10Colour_3.Location = New System.Drawing.Point(359, 217)
        Me.Carcol10Colour_3.Name = "Carcol10Colour_3"
        Me.Carcol10Colour_3.ReadOnly = True
        Me.Carcol10Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol10Colour_3.TabIndex = 233
        Me.Carcol10Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combo_coltyp9
        '
        Me.combo_coltyp9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp9.FormattingEnabled = True
        Me.combo_coltyp9.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp9.Location = New System.Drawing.Point(85, 195)
        Me.combo_coltyp9.Name = "combo_coltyp9"
        Me.combo_coltyp9.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp9.TabIndex = 173
        '
        'Carcol10Colour_2
        '
        Me.Carcol10Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol10Colour_2.Enabled = False
        Me.Carcol10Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol10Colour_2.ForeColor = System.Drawing.Color.Black
        Me.Carcol10Colour_2.Location = New System.Drawing.Point(327, 217)
        Me.Carcol10Colour_2.Name = "Carcol10Colour_2"
        Me.Carcol10Colour_2.ReadOnly = True
        Me.Carcol10Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol10Colour_2.TabIndex = 232
        Me.Carcol10Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combo_coltyp10
        '
        Me.combo_coltyp10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp10.FormattingEnabled = True
        Me.combo_coltyp10.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp10.Location = New System.Drawing.Point(85, 217)
        Me.combo_coltyp10.Name = "combo_coltyp10"
        Me.combo_coltyp10.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp10.TabIndex = 174
        '
        'Carcol10Colour_1
        '
        Me.Carcol10Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol10Colour_1.Enabled = False
        Me.Carcol10Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol10Colour_1.ForeColor = System.Drawing.Color.Black
        Me.Carcol10Colour_1.Location = New System.Drawing.Point(295, 217)
        Me.Carcol10Colour_1.Name = "Carcol10Colour_1"
        Me.Carcol10Colour_1.ReadOnly = True
        Me.Carcol10Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol10Colour_1.TabIndex = 231
        Me.Carcol10Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combo_coltyp11
        '
        Me.combo_coltyp11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp11.FormattingEnabled = True
        Me.combo_coltyp11.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp11.Location = New System.Drawing.Point(85, 239)
        Me.combo_coltyp11.Name = "combo_coltyp11"
        Me.combo_coltyp11.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp11.TabIndex = 175
        '
        'Carcol9Colour_4
        '
        Me.Carcol9Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol9Colour_4.Enabled = False
        Me.Carcol9Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol9Colour_4.ForeColor = System.Drawing.Color.Black
        Me.Carcol9Colour_4.Location = New System.Drawing.Point(391, 195)
        Me.Carcol9Colour_4.Name = "Carcol9Colour_4"
        Me.Carcol9Colour_4.ReadOnly = True
        Me.Carcol9Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol9Colour_4.TabIndex = 230
        Me.Carcol9Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combo_coltyp12
        '
        Me.combo_coltyp12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp12.FormattingEnabled = True
        Me.combo_coltyp12.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp12.Location = New System.Drawing.Point(85, 261)
        Me.combo_coltyp12.Name = "combo_coltyp12"
        Me.combo_coltyp12.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp12.TabIndex = 176
        '
        'Carcol9Colour_3
        '
        Me.Carcol9Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol9Colour_3.Enabled = False
        Me.Carcol9Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol9Colour_3.ForeColor = System.Drawing.Color.Black
        Me.Carcol9Colour_3.Location = New System.Drawing.Point(359, 195)
        Me.Carcol9Colour_3.Name = "Carcol9Colour_3"
        Me.Carcol9Colour_3.ReadOnly = True
        Me.Carcol9Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol9Colour_3.TabIndex = 229
        Me.Carcol9Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combo_coltyp13
        '
        Me.combo_coltyp13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp13.FormattingEnabled = True
        Me.combo_coltyp13.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp13.Location = New System.Drawing.Point(85, 283)
        Me.combo_coltyp13.Name = "combo_coltyp13"
        Me.combo_coltyp13.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp13.TabIndex = 177
        '
        'Carcol9Colour_2
        '
        Me.Carcol9Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol9Colour_2.Enabled = False
        Me.Carcol9Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol9Colour_2.ForeColor = System.Drawing.Color.Black
        Me.Carcol9Colour_2.Location = New System.Drawing.Point(327, 195)
        Me.Carcol9Colour_2.Name = "Carcol9Colour_2"
        Me.Carcol9Colour_2.ReadOnly = True
        Me.Carcol9Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol9Colour_2.TabIndex = 228
        Me.Carcol9Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combo_coltyp14
        '
        Me.combo_coltyp14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp14.FormattingEnabled = True
        Me.combo_coltyp14.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp14.Location = New System.Drawing.Point(85, 305)
        Me.combo_coltyp14.Name = "combo_coltyp14"
        Me.combo_coltyp14.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp14.TabIndex = 178
        '
        'Carcol9Colour_1
        '
        Me.Carcol9Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol9Colour_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Carcol9Colour_1.Enabled = False
        Me.Carcol9Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol9Colour_1.ForeColor = System.Drawing.Color.Black
        Me.Carcol9Colour_1.HideSelection = False
        Me.Carcol9Colour_1.Location = New System.Drawing.Point(295, 195)
        Me.Carcol9Colour_1.Name = "Carcol9Colour_1"
        Me.Carcol9Colour_1.ReadOnly = True
        Me.Carcol9Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol9Colour_1.TabIndex = 227
        Me.Carcol9Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combo_coltyp15
        '
        Me.combo_coltyp15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp15.FormattingEnabled = True
        Me.combo_coltyp15.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp15.Location = New System.Drawing.Point(85, 327)
        Me.combo_coltyp15.Name = "combo_coltyp15"
        Me.combo_coltyp15.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp15.TabIndex = 179
        '
        'Carcol8Colour_4
        '
        Me.Carcol8Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol8Colour_4.Enabled = False
        Me.Carcol8Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol8Colour_4.ForeColor = System.Drawing.Color.Black
        Me.Carcol8Colour_4.Location = New System.Drawing.Point(391, 173)
        Me.Carcol8Colour_4.Name = "Carcol8Colour_4"
        Me.Carcol8Colour_4.ReadOnly = True
        Me.Carcol8Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol8Colour_4.TabIndex = 218
        Me.Carcol8Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'combo_coltyp16
        '
        Me.combo_coltyp16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_coltyp16.FormattingEnabled = True
        Me.combo_coltyp16.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.combo_coltyp16.Location = New System.Drawing.Point(85, 349)
        Me.combo_coltyp16.Name = "combo_coltyp16"
        Me.combo_coltyp16.Size = New System.Drawing.Size(68, 21)
        Me.combo_coltyp16.TabIndex = 180
        '
        'Carcol6Colour_4
        '
        Me.Carcol6Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol6Colour_4.Enabled = False
        Me.Carcol6Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol6Colour_4.ForeColor = System.Drawing.Color.Black
        Me.Carcol6Colour_4.Location = New System.Drawing.Point(391, 129)
        Me.Carcol6Colour_4.Name = "Carcol6Colour_4"
        Me.Carcol6Colour_4.ReadOnly = True
        Me.Carcol6Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol6Colour_4.TabIndex = 226
        Me.Carcol6Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cb_carcol2
        '
        Me.cb_carcol2.AutoSize = True
        Me.cb_carcol2.Location = New System.Drawing.Point(14, 43)
        Me.cb_carcol2.Name = "cb_carcol2"
        Me.cb_carcol2.Size = New System.Drawing.Size(65, 17)
        Me.cb_carcol2.TabIndex = 181
        Me.cb_carcol2.Text = "Colour 2"
        Me.cb_carcol2.UseVisualStyleBackColor = True
        '
        'Carcol8Colour_3
        '
        Me.Carcol8Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol8Colour_3.Enabled = False
        Me.Carcol8Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol8Colour_3.ForeColor = System.Drawing.Color.Black
        Me.Carcol8Colour_3.Location = New System.Drawing.Point(359, 173)
        Me.Carcol8Colour_3.Name = "Carcol8Colour_3"
        Me.Carcol8Colour_3.ReadOnly = True
        Me.Carcol8Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol8Colour_3.TabIndex = 215
        Me.Carcol8Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cb_carcol3
        '
        Me.cb_carcol3.AutoSize = True
        Me.cb_carcol3.Location = New System.Drawing.Point(14, 65)
        Me.cb_carcol3.Name = "cb_carcol3"
        Me.cb_carcol3.Size = New System.Drawing.Size(65, 17)
        Me.cb_carcol3.TabIndex = 182
        Me.cb_carcol3.Text = "Colour 3"
        Me.cb_carcol3.UseVisualStyleBackColor = True
        '
        'Carcol6Colour_3
        '
        Me.Carcol6Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol6Colour_3.Enabled = False
        Me.Carcol6Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol6Colour_3.ForeColor = System.Drawing.Color.Black
        Me.Carcol6Colour_3.Location = New System.Drawing.Point(359, 129)
        Me.Carcol6Colour_3.Name = "Carcol6Colour_3"
        Me.Carcol6Colour_3.ReadOnly = True
        Me.Carcol6Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol6Colour_3.TabIndex = 225
        Me.Carcol6Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cb_carcol4
        '
        Me.cb_carcol4.AutoSize = True
        Me.cb_carcol4.Location = New System.Drawing.Point(14, 87)
        Me.cb_carcol4.Name = "cb_carcol4"
        Me.cb_carcol4.Size = New System.Drawing.Size(65, 17)
        Me.cb_carcol4.TabIndex = 183
        Me.cb_carcol4.Text = "Colour 4"
        Me.cb_carcol4.UseVisualStyleBackColor = True
        '
        'Carcol8Colour_2
        '
        Me.Carcol8Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol8Colour_2.Enabled = False
        Me.Carcol8Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol8Colour_2.ForeColor = System.Drawing.Color.Black
        Me.Carcol8Colour_2.Location = New System.Drawing.Point(327, 173)
        Me.Carcol8Colour_2.Name = "Carcol8Colour_2"
        Me.Carcol8Colour_2.ReadOnly = True
        Me.Carcol8Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol8Colour_2.TabIndex = 214
        Me.Carcol8Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cb_carcol5
        '
        Me.cb_carcol5.AutoSize = True
        Me.cb_carcol5.Location = New System.Drawing.Point(14, 109)
        Me.cb_carcol5.Name = "cb_carcol5"
        Me.cb_carcol5.Size = New System.Drawing.Size(65, 17)
        Me.cb_carcol5.TabIndex = 184
        Me.cb_carcol5.Text = "Colour 5"
        Me.cb_carcol5.UseVisualStyleBackColor = True
        '
        'Carcol6Colour_2
        '
        Me.Carcol6Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol6Colour_2.Enabled = False
        Me.Carcol6Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol6Colour_2.ForeColor = System.Drawing.Color.Black
        Me.Carcol6Colour_2.Location = New System.Drawing.Point(327, 129)
        Me.Carcol6Colour_2.Name = "Carcol6Colour_2"
        Me.Carcol6Colour_2.ReadOnly = True
        Me.Carcol6Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol6Colour_2.TabIndex = 224
        Me.Carcol6Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cb_carcol6
        '
        Me.cb_carcol6.AutoSize = True
        Me.cb_carcol6.Location = New System.Drawing.Point(14, 131)
        Me.cb_carcol6.Name = "cb_carcol6"
        Me.cb_carcol6.Size = New System.Drawing.Size(65, 17)
        Me.cb_carcol6.TabIndex = 185
        Me.cb_carcol6.Text = "Colour 6"
        Me.cb_carcol6.UseVisualStyleBackColor = True
        '
        'Carcol8Colour_1
        '
        Me.Carcol8Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol8Colour_1.Enabled = False
        Me.Carcol8Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol8Colour_1.ForeColor = System.Drawing.Color.Black
        Me.Carcol8Colour_1.Location = New System.Drawing.Point(295, 173)
        Me.Carcol8Colour_1.Name = "Carcol8Colour_1"
        Me.Carcol8Colour_1.ReadOnly = True
        Me.Carcol8Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol8Colour_1.TabIndex = 212
        Me.Carcol8Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cb_carcol7
        '
        Me.cb_carcol7.AutoSize = True
        Me.cb_carcol7.Location = New System.Drawing.Point(14, 153)
        Me.cb_carcol7.Name = "cb_carcol7"
        Me.cb_carcol7.Size = New System.Drawing.Size(65, 17)
        Me.cb_carcol7.TabIndex = 186
        Me.cb_carcol7.Text = "Colour 7"
        Me.cb_carcol7.UseVisualStyleBackColor = True
        '
        'Carcol6Colour_1
        '
        Me.Carcol6Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol6Colour_1.Enabled = False
        Me.Carcol6Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol6Colour_1.ForeColor = System.Drawing.Color.Black
        Me.Carcol6Colour_1.Location = New System.Drawing.Point(295, 129)
        Me.Carcol6Colour_1.Name = "Carcol6Colour_1"
        Me.Carcol6Colour_1.ReadOnly = True
        Me.Carcol6Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol6Colour_1.TabIndex = 223
        Me.Carcol6Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cb_carcol8
        '
        Me.cb_carcol8.AutoSize = True
        Me.cb_carcol8.Location = New System.Drawing.Point(14, 175)
        Me.cb_carcol8.Name = "cb_carcol8"
        Me.cb_carcol8.Size = New System.Drawing.Size(65, 17)
        Me.cb_carcol8.TabIndex = 187
        Me.cb_carcol8.Text = "Colour 8"
        Me.cb_carcol8.UseVisualStyleBackColor = True
        '
        'Carcol7Colour_4
        '
        Me.Carcol7Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol7Colour_4.Enabled = False
        Me.Carcol7Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol7Colour_4.ForeColor = System.Drawing.Color.Black
        Me.Carcol7Colour_4.Location = New System.Drawing.Point(391, 151)
        Me.Carcol7Colour_4.Name = "Carcol7Colour_4"
        Me.Carcol7Colour_4.ReadOnly = True
        Me.Carcol7Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol7Colour_4.TabIndex = 210
        Me.Carcol7Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cb_carcol9
        '
        Me.cb_carcol9.AutoSize = True
        Me.cb_carcol9.Location = New System.Drawing.Point(14, 197)
        Me.cb_carcol9.Name = "cb_carcol9"
        Me.cb_carcol9.Size = New System.Drawing.Size(65, 17)
        Me.cb_carcol9.TabIndex = 188
        Me.cb_carcol9.Text = "Colour 9"
        Me.cb_carcol9.UseVisualStyleBackColor = True
        '
        'Carcol5Colour_4
        '
        Me.Carcol5Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol5Colour_4.Enabled = False
        Me.Carcol5Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol5Colour_4.ForeColor = System.Drawing.Color.Black
        Me.Carcol5Colour_4.Location = New System.Drawing.Point(391, 107)
        Me.Carcol5Colour_4.Name = "Carcol5Colour_4"
        Me.Carcol5Colour_4.ReadOnly = True
        Me.Carcol5Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol5Colour_4.TabIndex = 222
        Me.Carcol5Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cb_carcol10
        '
        Me.cb_carcol10.AutoSize = True
        Me.cb_carcol10.Location = New System.Drawing.Point(14, 219)
        Me.cb_carcol10.Name = "cb_carcol10"
        Me.cb_carcol10.Size = New System.Drawing.Size(71, 17)
        Me.cb_carcol10.TabIndex = 189
        Me.cb_carcol10.Text = "Colour 10"
        Me.cb_carcol10.UseVisualStyleBackColor = True
        '
        'Carcol7Colour_3
        '
        Me.Carcol7Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol7Colour_3.Enabled = False
        Me.Carcol7Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol7Colour_3.ForeColor = System.Drawing.Color.Black
        Me.Carcol7Colour_3.Location = New System.Drawing.Point(359, 151)
        Me.Carcol7Colour_3.Name = "Carcol7Colour_3"
        Me.Carcol7Colour_3.ReadOnly = True
        Me.Carcol7Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol7Colour_3.TabIndex = 207
        Me.Carcol7Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cb_carcol11
        '
        Me.cb_carcol11.AutoSize = True
        Me.cb_carcol11.Location = New System.Drawing.Point(14, 241)
        Me.cb_carcol11.Name = "cb_carcol11"
        Me.cb_carcol11.Size = New System.Drawing.Size(71, 17)
        Me.cb_carcol11.TabIndex = 190
        Me.cb_carcol11.Text = "Colour 11"
        Me.cb_carcol11.UseVisualStyleBackColor = True
        '
        'Carcol5Colour_3
        '
        Me.Carcol5Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol5Colour_3.Enabled = False
        Me.Carcol5Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol5Colour_3.ForeColor = System.Drawing.Color.Black
        Me.Carcol5Colour_3.Location = New System.Drawing.Point(359, 107)
        Me.Carcol5Colour_3.Name = "Carcol5Colour_3"
        Me.Carcol5Colour_3.ReadOnly = True
        Me.Carcol5Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol5Colour_3.TabIndex = 221
        Me.Carcol5Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cb_carcol12
        '
        Me.cb_carcol12.AutoSize = True
        Me.cb_carcol12.Location = New System.Drawing.Point(14, 263)
        Me.cb_carcol12.Name = "cb_carcol12"
        Me.cb_carcol12.Size = New System.Drawing.Size(71, 17)
        Me.cb_carcol12.TabIndex = 191
        Me.cb_carcol12.Text = "Colour 12"
        Me.cb_carcol12.UseVisualStyleBackColor = True
        '
        'Carcol7Colour_2
        '
        Me.Carcol7Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol7Colour_2.Enabled = False
        Me.Carcol7Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol7Colour_2.ForeColor = System.Drawing.Color.Black
        Me.Carcol7Colour_2.Location = New System.Drawing.Point(327, 151)
        Me.Carcol7Colour_2.Name = "Carcol7Colour_2"
        Me.Carcol7Colour_2.ReadOnly = True
        Me.Carcol7Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol7Colour_2.TabIndex = 205
        Me.Carcol7Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cb_carcol13
        '
        Me.cb_carcol13.AutoSize = True
        Me.cb_carcol13.Location = New System.Drawing.Point(14, 285)
        Me.cb_carcol13.Name = "cb_carcol13"
        Me.cb_carcol13.Size = New System.Drawing.Size(71, 17)
        Me.cb_carcol13.TabIndex = 192
        Me.cb_carcol13.Text = "Colour 13"
        Me.cb_carcol13.UseVisualStyleBackColor = True
        '
        'Carcol5Colour_2
        '
        Me.Carcol5Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol5Colour_2.Enabled = False
        Me.Carcol5Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol5Colour_2.ForeColor = System.Drawing.Color.Black
        Me.Carcol5Colour_2.Location = New System.Drawing.Point(327, 107)
        Me.Carcol5Colour_2.Name = "Carcol5Colour_2"
        Me.Carcol5Colour_2.ReadOnly = True
        Me.Carcol5Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol5Colour_2.TabIndex = 220
        Me.Carcol5Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cb_carcol14
        '
        Me.cb_carcol14.AutoSize = True
        Me.cb_carcol14.Location = New System.Drawing.Point(14, 307)
        Me.cb_carcol14.Name = "cb_carcol14"
        Me.cb_carcol14.Size = New System.Drawing.Size(71, 17)
        Me.cb_carcol14.TabIndex = 193
        Me.cb_carcol14.Text = "Colour 14"
        Me.cb_carcol14.UseVisualStyleBackColor = True
        '
        'Carcol7Colour_1
        '
        Me.Carcol7Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol7Colour_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Carcol7Colour_1.Enabled = False
        Me.Carcol7Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol7Colour_1.ForeColor = System.Drawing.Color.Black
        Me.Carcol7Colour_1.HideSelection = False
        Me.Carcol7Colour_1.Location = New System.Drawing.Point(295, 151)
        Me.Carcol7Colour_1.Name = "Carcol7Colour_1"
        Me.Carcol7Colour_1.ReadOnly = True
        Me.Carcol7Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol7Colour_1.TabIndex = 203
        Me.Carcol7Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cb_carcol15
        '
        Me.cb_carcol15.AutoSize = True
        Me.cb_carcol15.Location = New System.Drawing.Point(14, 329)
        Me.cb_carcol15.Name = "cb_carcol15"
        Me.cb_carcol15.Size = New System.Drawing.Size(71, 17)
        Me.cb_carcol15.TabIndex = 194
        Me.cb_carcol15.Text = "Colour 15"
        Me.cb_carcol15.UseVisualStyleBackColor = True
        '
        'Carcol5Colour_1
        '
        Me.Carcol5Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol5Colour_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Carcol5Colour_1.Enabled = False
        Me.Carcol5Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol5Colour_1.ForeColor = System.Drawing.Color.Black
        Me.Carcol5Colour_1.HideSelection = False
        Me.Carcol5Colour_1.Location = New System.Drawing.Point(295, 107)
        Me.Carcol5Colour_1.Name = "Carcol5Colour_1"
        Me.Carcol5Colour_1.ReadOnly = True
        Me.Carcol5Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol5Colour_1.TabIndex = 219
        Me.Carcol5Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cb_carcol16
        '
        Me.cb_carcol16.AutoSize = True
        Me.cb_carcol16.Location = New System.Drawing.Point(14, 351)
        Me.cb_carcol16.Name = "cb_carcol16"
        Me.cb_carcol16.Size = New System.Drawing.Size(71, 17)
        Me.cb_carcol16.TabIndex = 195
        Me.cb_carcol16.Text = "Colour 16"
        Me.cb_carcol16.UseVisualStyleBackColor = True
        '
        'Carcol4Colour_4
        '
        Me.Carcol4Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol4Colour_4.Enabled = False
        Me.Carcol4Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol4Colour_4.ForeColor = System.Drawing.Color.Black
        Me.Carcol4Colour_4.Location = New System.Drawing.Point(391, 85)
        Me.Carcol4Colour_4.Name = "Carcol4Colour_4"
        Me.Carcol4Colour_4.ReadOnly = True
        Me.Carcol4Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol4Colour_4.TabIndex = 217
        Me.Carcol4Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol1Colour_1
        '
        Me.Carcol1Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol1Colour_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Carcol1Colour_1.Enabled = False
        Me.Carcol1Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol1Colour_1.ForeColor = System.Drawing.Color.Black
        Me.Carcol1Colour_1.HideSelection = False
        Me.Carcol1Colour_1.Location = New System.Drawing.Point(295, 19)
        Me.Carcol1Colour_1.Name = "Carcol1Colour_1"
        Me.Carcol1Colour_1.ReadOnly = True
        Me.Carcol1Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol1Colour_1.TabIndex = 147
        Me.Carcol1Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol4Colour_3
        '
        Me.Carcol4Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol4Colour_3.Enabled = False
        Me.Carcol4Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol4Colour_3.ForeColor = System.Drawing.Color.Black
        Me.Carcol4Colour_3.Location = New System.Drawing.Point(359, 85)
        Me.Carcol4Colour_3.Name = "Carcol4Colour_3"
        Me.Carcol4Colour_3.ReadOnly = True
        Me.Carcol4Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol4Colour_3.TabIndex = 216
        Me.Carcol4Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol1Colour_2
        '
        Me.Carcol1Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol1Colour_2.Enabled = False
        Me.Carcol1Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol1Colour_2.ForeColor = System.Drawing.Color.Black
        Me.Carcol1Colour_2.Location = New System.Drawing.Point(327, 19)
        Me.Carcol1Colour_2.Name = "Carcol1Colour_2"
        Me.Carcol1Colour_2.ReadOnly = True
        Me.Carcol1Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol1Colour_2.TabIndex = 196
        Me.Carcol1Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol4Colour_2
        '
        Me.Carcol4Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol4Colour_2.Enabled = False
        Me.Carcol4Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol4Colour_2.ForeColor = System.Drawing.Color.Black
        Me.Carcol4Colour_2.Location = New System.Drawing.Point(327, 85)
        Me.Carcol4Colour_2.Name = "Carcol4Colour_2"
        Me.Carcol4Colour_2.ReadOnly = True
        Me.Carcol4Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol4Colour_2.TabIndex = 213
        Me.Carcol4Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol1Colour_3
        '
        Me.Carcol1Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol1Colour_3.Enabled = False
        Me.Carcol1Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol1Colour_3.ForeColor = System.Drawing.Color.Black
        Me.Carcol1Colour_3.Location = New System.Drawing.Point(359, 19)
        Me.Carcol1Colour_3.Name = "Carcol1Colour_3"
        Me.Carcol1Colour_3.ReadOnly = True
        Me.Carcol1Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol1Colour_3.TabIndex = 197
        Me.Carcol1Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol4Colour_1
        '
        Me.Carcol4Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol4Colour_1.Enabled = False
        Me.Carcol4Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol4Colour_1.ForeColor = System.Drawing.Color.Black
        Me.Carcol4Colour_1.Location = New System.Drawing.Point(295, 85)
        Me.Carcol4Colour_1.Name = "Carcol4Colour_1"
        Me.Carcol4Colour_1.ReadOnly = True
        Me.Carcol4Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol4Colour_1.TabIndex = 211
        Me.Carcol4Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol1Colour_4
        '
        Me.Carcol1Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol1Colour_4.Enabled = False
        Me.Carcol1Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol1Colour_4.ForeColor = System.Drawing.Color.Black
        Me.Carcol1Colour_4.Location = New System.Drawing.Point(391, 19)
        Me.Carcol1Colour_4.Name = "Carcol1Colour_4"
        Me.Carcol1Colour_4.ReadOnly = True
        Me.Carcol1Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol1Colour_4.TabIndex = 198
        Me.Carcol1Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol3Colour_4
        '
        Me.Carcol3Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol3Colour_4.Enabled = False
        Me.Carcol3Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol3Colour_4.ForeColor = System.Drawing.Color.Black
        Me.Carcol3Colour_4.Location = New System.Drawing.Point(391, 63)
        Me.Carcol3Colour_4.Name = "Carcol3Colour_4"
        Me.Carcol3Colour_4.ReadOnly = True
        Me.Carcol3Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol3Colour_4.TabIndex = 209
        Me.Carcol3Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol2Colour_1
        '
        Me.Carcol2Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol2Colour_1.Enabled = False
        Me.Carcol2Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol2Colour_1.ForeColor = System.Drawing.Color.Black
        Me.Carcol2Colour_1.Location = New System.Drawing.Point(295, 41)
        Me.Carcol2Colour_1.Name = "Carcol2Colour_1"
        Me.Carcol2Colour_1.ReadOnly = True
        Me.Carcol2Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol2Colour_1.TabIndex = 199
        Me.Carcol2Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol3Colour_3
        '
        Me.Carcol3Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol3Colour_3.Enabled = False
        Me.Carcol3Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol3Colour_3.ForeColor = System.Drawing.Color.Black
        Me.Carcol3Colour_3.Location = New System.Drawing.Point(359, 63)
        Me.Carcol3Colour_3.Name = "Carcol3Colour_3"
        Me.Carcol3Colour_3.ReadOnly = True
        Me.Carcol3Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol3Colour_3.TabIndex = 208
        Me.Carcol3Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol2Colour_2
        '
        Me.Carcol2Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol2Colour_2.Enabled = False
        Me.Carcol2Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol2Colour_2.ForeColor = System.Drawing.Color.Black
        Me.Carcol2Colour_2.Location = New System.Drawing.Point(327, 41)
        Me.Carcol2Colour_2.Name = "Carcol2Colour_2"
        Me.Carcol2Colour_2.ReadOnly = True
        Me.Carcol2Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol2Colour_2.TabIndex = 200
        Me.Carcol2Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol3Colour_2
        '
        Me.Carcol3Colour_2.BackColor = System.Drawing.Color.White
        Me.Carcol3Colour_2.Enabled = False
        Me.Carcol3Colour_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol3Colour_2.ForeColor = System.Drawing.Color.Black
        Me.Carcol3Colour_2.Location = New System.Drawing.Point(327, 63)
        Me.Carcol3Colour_2.Name = "Carcol3Colour_2"
        Me.Carcol3Colour_2.ReadOnly = True
        Me.Carcol3Colour_2.Size = New System.Drawing.Size(26, 21)
        Me.Carcol3Colour_2.TabIndex = 206
        Me.Carcol3Colour_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol2Colour_3
        '
        Me.Carcol2Colour_3.BackColor = System.Drawing.Color.White
        Me.Carcol2Colour_3.Enabled = False
        Me.Carcol2Colour_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol2Colour_3.ForeColor = System.Drawing.Color.Black
        Me.Carcol2Colour_3.Location = New System.Drawing.Point(359, 41)
        Me.Carcol2Colour_3.Name = "Carcol2Colour_3"
        Me.Carcol2Colour_3.ReadOnly = True
        Me.Carcol2Colour_3.Size = New System.Drawing.Size(26, 21)
        Me.Carcol2Colour_3.TabIndex = 201
        Me.Carcol2Colour_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol3Colour_1
        '
        Me.Carcol3Colour_1.BackColor = System.Drawing.Color.White
        Me.Carcol3Colour_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Carcol3Colour_1.Enabled = False
        Me.Carcol3Colour_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol3Colour_1.ForeColor = System.Drawing.Color.Black
        Me.Carcol3Colour_1.HideSelection = False
        Me.Carcol3Colour_1.Location = New System.Drawing.Point(295, 63)
        Me.Carcol3Colour_1.Name = "Carcol3Colour_1"
        Me.Carcol3Colour_1.ReadOnly = True
        Me.Carcol3Colour_1.Size = New System.Drawing.Size(26, 21)
        Me.Carcol3Colour_1.TabIndex = 204
        Me.Carcol3Colour_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Carcol2Colour_4
        '
        Me.Carcol2Colour_4.BackColor = System.Drawing.Color.White
        Me.Carcol2Colour_4.Enabled = False
        Me.Carcol2Colour_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Carcol2Colour_4.ForeColor = System.Drawing.Color.Black
        Me.Carcol2Colour_4.Location = New System.Drawing.Point(391, 41)
        Me.Carcol2Colour_4.Name = "Carcol2Colour_4"
        Me.Carcol2Colour_4.ReadOnly = True
        Me.Carcol2Colour_4.Size = New System.Drawing.Size(26, 21)
        Me.Carcol2Colour_4.TabIndex = 202
        Me.Carcol2Colour_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer1
        '
        Me.Timer1.Interval = 2500
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl_multiselectde)
        Me.GroupBox1.Controls.Add(Me.user_colours)
        Me.GroupBox1.Controls.Add(Me.v_colours)
        Me.GroupBox1.Controls.Add(Me.ListView1)
        Me.GroupBox1.Controls.Add(Me.iv_colours)
        Me.GroupBox1.Controls.Add(Me.iii_colours)
        Me.GroupBox1.Controls.Add(Me.sa_colours)
        Me.GroupBox1.Controls.Add(Me.vc_colours)
        Me.GroupBox1.Location = New System.Drawing.Point(449, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(481, 454)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Colour Charts"
        '
        'windo_carcols1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(943, 663)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.btn_savecarcols)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "windo_carcols1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Carcol Editor - Version 2.0"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.add_color_stepper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
