<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class windo_carcolcharts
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
        Dim IIICarcols As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("III Carcols", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ViceCityCarcols As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Vice City Carcols", System.Windows.Forms.HorizontalAlignment.Left)
        Dim SanAndreasCarcols As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("San Andreas Carcols", System.Windows.Forms.HorizontalAlignment.Left)
        Dim IVCarcols As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("IV Carcols", System.Windows.Forms.HorizontalAlignment.Left)
        Dim CustomCarcols As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Custom Carcols", System.Windows.Forms.HorizontalAlignment.Left)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(windo_carcolcharts))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.iii_colours = New System.Windows.Forms.Button()
        Me.vc_colours = New System.Windows.Forms.Button()
        Me.sa_colours = New System.Windows.Forms.Button()
        Me.iv_colours = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1_Border = New System.Windows.Forms.Panel()
        Me.Panel2_Border = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3_Border = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4_Border = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btn_resetcarcol = New System.Windows.Forms.Button()
        Me.coloursample4 = New System.Windows.Forms.Panel()
        Me.coloursample3 = New System.Windows.Forms.Panel()
        Me.coloursample2 = New System.Windows.Forms.Panel()
        Me.coloursample1 = New System.Windows.Forms.Panel()
        Me.btn_localupdate = New System.Windows.Forms.Button()
        Me.txt_carcolstext = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.drop_coltype = New System.Windows.Forms.ComboBox()
        Me.cb_carcolenable = New System.Windows.Forms.CheckBox()
        Me.drop_carcollist = New System.Windows.Forms.ComboBox()
        Me.btn_savecarcols = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btn_selectcolupdate = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btn_custmcols = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.txtbx_coldispla = New System.Windows.Forms.TextBox()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_hexbox = New System.Windows.Forms.TextBox()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Panel1_Border.SuspendLayout()
        Me.Panel2_Border.SuspendLayout()
        Me.Panel3_Border.SuspendLayout()
        Me.Panel4_Border.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.SystemColors.Window
        Me.ListView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.ForeColor = System.Drawing.SystemColors.WindowText
        IIICarcols.Header = "III Carcols"
        IIICarcols.Name = "IIICarcols"
        ViceCityCarcols.Header = "Vice City Carcols"
        ViceCityCarcols.Name = "ViceCityCarcols"
        SanAndreasCarcols.Header = "San Andreas Carcols"
        SanAndreasCarcols.Name = "SanAndreasCarcols"
        IVCarcols.Header = "IV Carcols"
        IVCarcols.Name = "IVCarcols"
        CustomCarcols.Header = "Custom Carcols"
        CustomCarcols.Name = "CustomCarcols"
        Me.ListView1.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {IIICarcols, ViceCityCarcols, SanAndreasCarcols, IVCarcols, CustomCarcols})
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.LabelWrap = False
        Me.ListView1.Location = New System.Drawing.Point(12, 12)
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
        Me.iii_colours.Location = New System.Drawing.Point(6, 19)
        Me.iii_colours.Name = "iii_colours"
        Me.iii_colours.Size = New System.Drawing.Size(115, 23)
        Me.iii_colours.TabIndex = 1
        Me.iii_colours.Text = "III"
        Me.iii_colours.UseVisualStyleBackColor = False
        '
        'vc_colours
        '
        Me.vc_colours.BackColor = System.Drawing.Color.Transparent
        Me.vc_colours.Location = New System.Drawing.Point(127, 19)
        Me.vc_colours.Name = "vc_colours"
        Me.vc_colours.Size = New System.Drawing.Size(115, 23)
        Me.vc_colours.TabIndex = 2
        Me.vc_colours.Text = "Vice City"
        Me.vc_colours.UseVisualStyleBackColor = False
        '
        'sa_colours
        '
        Me.sa_colours.Location = New System.Drawing.Point(6, 47)
        Me.sa_colours.Name = "sa_colours"
        Me.sa_colours.Size = New System.Drawing.Size(115, 23)
        Me.sa_colours.TabIndex = 3
        Me.sa_colours.Text = "San Andreas"
        Me.sa_colours.UseVisualStyleBackColor = True
        '
        'iv_colours
        '
        Me.iv_colours.Location = New System.Drawing.Point(127, 47)
        Me.iv_colours.Name = "iv_colours"
        Me.iv_colours.Size = New System.Drawing.Size(115, 23)
        Me.iv_colours.TabIndex = 4
        Me.iv_colours.Text = "IV"
        Me.iv_colours.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.BackgroundImage = My.Resources.No_Colour22x22
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(22, 22)
        Me.Panel1.TabIndex = 5
        Me.Panel1.Tag = "0"
        '
        'Panel1_Border
        '
        Me.Panel1_Border.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1_Border.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1_Border.Controls.Add(Me.Panel1)
        Me.Panel1_Border.Location = New System.Drawing.Point(6, 19)
        Me.Panel1_Border.Name = "Panel1_Border"
        Me.Panel1_Border.Size = New System.Drawing.Size(30, 30)
        Me.Panel1_Border.TabIndex = 7
        '
        'Panel2_Border
        '
        Me.Panel2_Border.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2_Border.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2_Border.Controls.Add(Me.Panel2)
        Me.Panel2_Border.Location = New System.Drawing.Point(101, 19)
        Me.Panel2_Border.Name = "Panel2_Border"
        Me.Panel2_Border.Size = New System.Drawing.Size(30, 30)
        Me.Panel2_Border.TabIndex = 9
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(22, 22)
        Me.Panel2.TabIndex = 5
        Me.Panel2.Tag = "0"
        '
        'Panel3_Border
        '
        Me.Panel3_Border.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel3_Border.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3_Border.Controls.Add(Me.Panel3)
        Me.Panel3_Border.Location = New System.Drawing.Point(196, 19)
        Me.Panel3_Border.Name = "Panel3_Border"
        Me.Panel3_Border.Size = New System.Drawing.Size(30, 30)
        Me.Panel3_Border.TabIndex = 10
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(22, 22)
        Me.Panel3.TabIndex = 5
        Me.Panel3.Tag = "0"
        '
        'Panel4_Border
        '
        Me.Panel4_Border.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel4_Border.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4_Border.Controls.Add(Me.Panel4)
        Me.Panel4_Border.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel4_Border.Location = New System.Drawing.Point(291, 19)
        Me.Panel4_Border.Name = "Panel4_Border"
        Me.Panel4_Border.Size = New System.Drawing.Size(30, 30)
        Me.Panel4_Border.TabIndex = 11
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(22, 22)
        Me.Panel4.TabIndex = 5
        Me.Panel4.Tag = "0"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 437)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(206, 23)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "Custom Colours Chart"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(18, 14)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(74, 23)
        Me.Button3.TabIndex = 14
        Me.Button3.Text = "Add Colour"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button4.Location = New System.Drawing.Point(130, 14)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(99, 23)
        Me.Button4.TabIndex = 15
        Me.Button4.Text = "Remove Colour/s"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.btn_resetcarcol)
        Me.GroupBox1.Controls.Add(Me.coloursample4)
        Me.GroupBox1.Controls.Add(Me.coloursample3)
        Me.GroupBox1.Controls.Add(Me.coloursample2)
        Me.GroupBox1.Controls.Add(Me.coloursample1)
        Me.GroupBox1.Controls.Add(Me.btn_localupdate)
        Me.GroupBox1.Controls.Add(Me.txt_carcolstext)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.drop_coltype)
        Me.GroupBox1.Controls.Add(Me.cb_carcolenable)
        Me.GroupBox1.Controls.Add(Me.drop_carcollist)
        Me.GroupBox1.Location = New System.Drawing.Point(479, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(248, 172)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Carcol"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(131, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(111, 13)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "**Unsaved Changes**"
        Me.Label12.Visible = False
        '
        'btn_resetcarcol
        '
        Me.btn_resetcarcol.Location = New System.Drawing.Point(134, 119)
        Me.btn_resetcarcol.Name = "btn_resetcarcol"
        Me.btn_resetcarcol.Size = New System.Drawing.Size(51, 23)
        Me.btn_resetcarcol.TabIndex = 20
        Me.btn_resetcarcol.Text = "Return"
        Me.btn_resetcarcol.UseVisualStyleBackColor = True
        '
        'coloursample4
        '
        Me.coloursample4.Location = New System.Drawing.Point(183, 79)
        Me.coloursample4.Name = "coloursample4"
        Me.coloursample4.Size = New System.Drawing.Size(50, 26)
        Me.coloursample4.TabIndex = 19
        '
        'coloursample3
        '
        Me.coloursample3.Location = New System.Drawing.Point(127, 79)
        Me.coloursample3.Name = "coloursample3"
        Me.coloursample3.Size = New System.Drawing.Size(50, 26)
        Me.coloursample3.TabIndex = 19
        '
        'coloursample2
        '
        Me.coloursample2.Location = New System.Drawing.Point(71, 79)
        Me.coloursample2.Name = "coloursample2"
        Me.coloursample2.Size = New System.Drawing.Size(50, 26)
        Me.coloursample2.TabIndex = 19
        '
        'coloursample1
        '
        Me.coloursample1.Location = New System.Drawing.Point(15, 79)
        Me.coloursample1.Name = "coloursample1"
        Me.coloursample1.Size = New System.Drawing.Size(50, 26)
        Me.coloursample1.TabIndex = 18
        '
        'btn_localupdate
        '
        Me.btn_localupdate.Location = New System.Drawing.Point(191, 119)
        Me.btn_localupdate.Name = "btn_localupdate"
        Me.btn_localupdate.Size = New System.Drawing.Size(51, 23)
        Me.btn_localupdate.TabIndex = 7
        Me.btn_localupdate.Text = "Update"
        Me.btn_localupdate.UseVisualStyleBackColor = True
        '
        'txt_carcolstext
        '
        Me.txt_carcolstext.BackColor = System.Drawing.SystemColors.Window
        Me.txt_carcolstext.Location = New System.Drawing.Point(6, 146)
        Me.txt_carcolstext.Name = "txt_carcolstext"
        Me.txt_carcolstext.ReadOnly = True
        Me.txt_carcolstext.Size = New System.Drawing.Size(235, 20)
        Me.txt_carcolstext.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Carcol Type"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Carcol"
        '
        'drop_coltype
        '
        Me.drop_coltype.BackColor = System.Drawing.SystemColors.Window
        Me.drop_coltype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drop_coltype.FormattingEnabled = True
        Me.drop_coltype.Items.AddRange(New Object() {"Carcol", "Carcol4", "RGBcol", "RGBcol4"})
        Me.drop_coltype.Location = New System.Drawing.Point(132, 46)
        Me.drop_coltype.Name = "drop_coltype"
        Me.drop_coltype.Size = New System.Drawing.Size(109, 21)
        Me.drop_coltype.TabIndex = 2
        '
        'cb_carcolenable
        '
        Me.cb_carcolenable.AutoSize = True
        Me.cb_carcolenable.Location = New System.Drawing.Point(9, 123)
        Me.cb_carcolenable.Name = "cb_carcolenable"
        Me.cb_carcolenable.Size = New System.Drawing.Size(98, 17)
        Me.cb_carcolenable.TabIndex = 1
        Me.cb_carcolenable.Text = "Carcol Enabled"
        Me.cb_carcolenable.UseVisualStyleBackColor = True
        '
        'drop_carcollist
        '
        Me.drop_carcollist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drop_carcollist.FormattingEnabled = True
        Me.drop_carcollist.Items.AddRange(New Object() {"Carcol 1", "Carcol 2", "Carcol 3", "Carcol 4", "Carcol 5", "Carcol 6", "Carcol 7", "Carcol 8", "Carcol 9", "Carcol 10", "Carcol 11", "Carcol 12", "Carcol 13", "Carcol 14", "Carcol 15", "Carcol 16"})
        Me.drop_carcollist.Location = New System.Drawing.Point(132, 19)
        Me.drop_carcollist.Name = "drop_carcollist"
        Me.drop_carcollist.Size = New System.Drawing.Size(109, 21)
        Me.drop_carcollist.TabIndex = 0
        '
        'btn_savecarcols
        '
        Me.btn_savecarcols.Location = New System.Drawing.Point(479, 440)
        Me.btn_savecarcols.Name = "btn_savecarcols"
        Me.btn_savecarcols.Size = New System.Drawing.Size(248, 30)
        Me.btn_savecarcols.TabIndex = 6
        Me.btn_savecarcols.Text = "Save All Changes"
        Me.btn_savecarcols.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.iii_colours)
        Me.GroupBox2.Controls.Add(Me.iv_colours)
        Me.GroupBox2.Controls.Add(Me.vc_colours)
        Me.GroupBox2.Controls.Add(Me.sa_colours)
        Me.GroupBox2.Location = New System.Drawing.Point(479, 184)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(248, 76)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Colour Charts"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btn_selectcolupdate)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Panel1_Border)
        Me.GroupBox3.Controls.Add(Me.Panel2_Border)
        Me.GroupBox3.Controls.Add(Me.Panel3_Border)
        Me.GroupBox3.Controls.Add(Me.Panel4_Border)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 421)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(455, 59)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Selected Colours"
        '
        'btn_selectcolupdate
        '
        Me.btn_selectcolupdate.Location = New System.Drawing.Point(380, 19)
        Me.btn_selectcolupdate.Name = "btn_selectcolupdate"
        Me.btn_selectcolupdate.Size = New System.Drawing.Size(69, 30)
        Me.btn_selectcolupdate.TabIndex = 16
        Me.btn_selectcolupdate.Text = "Set && Save"
        Me.btn_selectcolupdate.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(327, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Fourth"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(228, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Third"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(132, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Secondary"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(38, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Primary"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.btn_custmcols)
        Me.GroupBox4.Controls.Add(Me.Button4)
        Me.GroupBox4.Controls.Add(Me.Button3)
        Me.GroupBox4.Location = New System.Drawing.Point(479, 266)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(248, 149)
        Me.GroupBox4.TabIndex = 19
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Custom Colours"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(15, 103)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(217, 39)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "I am building my own Colour Picker not using" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the default MS old school one, so th" & _
            "ings are" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "only basic at the moment." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(42, 73)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(162, 26)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "Further testing required to ensure" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "no bugs are present"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 43)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 26)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "Unlocked Only In" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Debug Mode"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_custmcols
        '
        Me.btn_custmcols.Location = New System.Drawing.Point(115, 43)
        Me.btn_custmcols.Name = "btn_custmcols"
        Me.btn_custmcols.Size = New System.Drawing.Size(127, 23)
        Me.btn_custmcols.TabIndex = 21
        Me.btn_custmcols.Text = "Open My Colour Picker"
        Me.btn_custmcols.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(527, 473)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(203, 13)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Carcol Selector - Version 1.0 - Revision 4 "
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.Button7)
        Me.GroupBox5.Controls.Add(Me.Button6)
        Me.GroupBox5.Controls.Add(Me.Button1)
        Me.GroupBox5.Controls.Add(Me.Button5)
        Me.GroupBox5.Controls.Add(Me.txtbx_coldispla)
        Me.GroupBox5.Controls.Add(Me.TrackBar3)
        Me.GroupBox5.Controls.Add(Me.TrackBar2)
        Me.GroupBox5.Controls.Add(Me.TrackBar1)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.txt_hexbox)
        Me.GroupBox5.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox5.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox5.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox5.Location = New System.Drawing.Point(745, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(218, 474)
        Me.GroupBox5.TabIndex = 21
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Custom Colours"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 396)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(206, 26)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "If you can see this you either hacked this" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "open or found the hidden debug mode b" & _
            "tn" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 260)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(208, 117)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = resources.GetString("Label15.Text")
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(6, 225)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(206, 23)
        Me.Button7.TabIndex = 16
        Me.Button7.Text = "Save Custom Chart File"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(6, 197)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(206, 23)
        Me.Button6.TabIndex = 15
        Me.Button6.Text = "Load Custom Chart File"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(148, 150)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(64, 23)
        Me.Button5.TabIndex = 14
        Me.Button5.Text = "Set"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'txtbx_coldispla
        '
        Me.txtbx_coldispla.BackColor = System.Drawing.Color.Black
        Me.txtbx_coldispla.Enabled = False
        Me.txtbx_coldispla.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbx_coldispla.Location = New System.Drawing.Point(163, 10)
        Me.txtbx_coldispla.Name = "txtbx_coldispla"
        Me.txtbx_coldispla.Size = New System.Drawing.Size(30, 30)
        Me.txtbx_coldispla.TabIndex = 11
        '
        'TrackBar3
        '
        Me.TrackBar3.AutoSize = False
        Me.TrackBar3.BackColor = System.Drawing.Color.Black
        Me.TrackBar3.Location = New System.Drawing.Point(30, 98)
        Me.TrackBar3.Maximum = 255
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(112, 20)
        Me.TrackBar3.TabIndex = 10
        Me.TrackBar3.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'TrackBar2
        '
        Me.TrackBar2.AutoSize = False
        Me.TrackBar2.BackColor = System.Drawing.Color.Black
        Me.TrackBar2.Location = New System.Drawing.Point(30, 72)
        Me.TrackBar2.Maximum = 255
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(112, 20)
        Me.TrackBar2.TabIndex = 9
        Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBar1.Location = New System.Drawing.Point(30, 46)
        Me.TrackBar1.Maximum = 255
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(112, 21)
        Me.TrackBar1.TabIndex = 8
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 127)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(137, 26)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Hex: (Read Only)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (HEX Setting coming soon)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 100)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 13)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "B:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "G:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "R:"
        '
        'txt_hexbox
        '
        Me.txt_hexbox.Location = New System.Drawing.Point(148, 124)
        Me.txt_hexbox.MaxLength = 6
        Me.txt_hexbox.Name = "txt_hexbox"
        Me.txt_hexbox.ReadOnly = True
        Me.txt_hexbox.Size = New System.Drawing.Size(64, 20)
        Me.txt_hexbox.TabIndex = 3
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Location = New System.Drawing.Point(148, 98)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDown3.TabIndex = 2
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(148, 72)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDown2.TabIndex = 1
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(148, 46)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDown1.TabIndex = 0
        '
        'windo_carcolcharts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(975, 492)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_savecarcols)
        Me.Controls.Add(Me.ListView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "windo_carcolcharts"
        Me.Text = "Carcols Charts"
        Me.Panel1_Border.ResumeLayout(False)
        Me.Panel2_Border.ResumeLayout(False)
        Me.Panel3_Border.ResumeLayout(False)
        Me.Panel4_Border.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents iii_colours As System.Windows.Forms.Button
    Friend WithEvents vc_colours As System.Windows.Forms.Button
    Friend WithEvents sa_colours As System.Windows.Forms.Button
    Friend WithEvents iv_colours As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Border As System.Windows.Forms.Panel
    Friend WithEvents Panel2_Border As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3_Border As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4_Border As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents drop_carcollist As System.Windows.Forms.ComboBox
    Friend WithEvents drop_coltype As System.Windows.Forms.ComboBox
    Friend WithEvents cb_carcolenable As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_localupdate As System.Windows.Forms.Button
    Friend WithEvents btn_savecarcols As System.Windows.Forms.Button
    Friend WithEvents txt_carcolstext As System.Windows.Forms.TextBox
    Friend WithEvents coloursample4 As System.Windows.Forms.Panel
    Friend WithEvents coloursample3 As System.Windows.Forms.Panel
    Friend WithEvents coloursample2 As System.Windows.Forms.Panel
    Friend WithEvents coloursample1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btn_selectcolupdate As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_resetcarcol As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btn_custmcols As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_hexbox As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents txtbx_coldispla As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
End Class
