<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class windo_XMLbuilder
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(windo_XMLbuilder))
        Me.StatusStripXMLtype = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.typeCAR_btn = New System.Windows.Forms.ToolStripDropDownButton()
        Me.typeBIKE_btn = New System.Windows.Forms.ToolStripDropDownButton()
        Me.typeBOAT_btn = New System.Windows.Forms.ToolStripDropDownButton()
        Me.typeHELI_btn = New System.Windows.Forms.ToolStripDropDownButton()
        Me.typePLANE_btn = New System.Windows.Forms.ToolStripDropDownButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuStripPlaceholderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CarXMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BikeXMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.FlagsExtrasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlagsHandlingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlagsImmuneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ZBuilderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AudioSamplesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CarcolsSelectorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GTADataConvertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SampleXMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WheelModelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.AppSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OldCarcolChartsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MessinRoundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplashToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStripXMLtype.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStripXMLtype
        '
        Me.StatusStripXMLtype.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.typeCAR_btn, Me.typeBIKE_btn, Me.typeBOAT_btn, Me.typeHELI_btn, Me.typePLANE_btn})
        Me.StatusStripXMLtype.Location = New System.Drawing.Point(0, 460)
        Me.StatusStripXMLtype.Name = "StatusStripXMLtype"
        Me.StatusStripXMLtype.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStripXMLtype.Size = New System.Drawing.Size(672, 22)
        Me.StatusStripXMLtype.SizingGrip = False
        Me.StatusStripXMLtype.TabIndex = 8
        Me.StatusStripXMLtype.Text = "StatusStrip2"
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
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuStripPlaceholderToolStripMenuItem, Me.WindowsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(672, 24)
        Me.MenuStrip1.TabIndex = 9
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenuStripPlaceholderToolStripMenuItem
        '
        Me.MenuStripPlaceholderToolStripMenuItem.Name = "MenuStripPlaceholderToolStripMenuItem"
        Me.MenuStripPlaceholderToolStripMenuItem.Size = New System.Drawing.Size(142, 20)
        Me.MenuStripPlaceholderToolStripMenuItem.Text = "Menu Strip Placeholder"
        '
        'WindowsToolStripMenuItem
        '
        Me.WindowsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CarXMLToolStripMenuItem, Me.BikeXMLToolStripMenuItem, Me.ToolStripSeparator1, Me.FlagsExtrasToolStripMenuItem, Me.FlagsHandlingToolStripMenuItem, Me.FlagsImmuneToolStripMenuItem, Me.ToolStripSeparator2, Me.ZBuilderToolStripMenuItem, Me.AboutToolStripMenuItem, Me.AudioSamplesToolStripMenuItem, Me.CarcolsSelectorToolStripMenuItem, Me.GTADataConvertToolStripMenuItem, Me.SampleXMLToolStripMenuItem, Me.WheelModelToolStripMenuItem, Me.ToolStripSeparator3, Me.AppSettingsToolStripMenuItem, Me.OldCarcolChartsToolStripMenuItem, Me.MessinRoundToolStripMenuItem, Me.SplashToolStripMenuItem})
        Me.WindowsToolStripMenuItem.Name = "WindowsToolStripMenuItem"
        Me.WindowsToolStripMenuItem.Size = New System.Drawing.Size(68, 20)
        Me.WindowsToolStripMenuItem.Text = "Windows"
        '
        'CarXMLToolStripMenuItem
        '
        Me.CarXMLToolStripMenuItem.Name = "CarXMLToolStripMenuItem"
        Me.CarXMLToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.CarXMLToolStripMenuItem.Text = "Car XML"
        '
        'BikeXMLToolStripMenuItem
        '
        Me.BikeXMLToolStripMenuItem.Name = "BikeXMLToolStripMenuItem"
        Me.BikeXMLToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.BikeXMLToolStripMenuItem.Text = "Bike XML"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(179, 6)
        '
        'FlagsExtrasToolStripMenuItem
        '
        Me.FlagsExtrasToolStripMenuItem.Name = "FlagsExtrasToolStripMenuItem"
        Me.FlagsExtrasToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.FlagsExtrasToolStripMenuItem.Text = "Flags - Extras"
        '
        'FlagsHandlingToolStripMenuItem
        '
        Me.FlagsHandlingToolStripMenuItem.Name = "FlagsHandlingToolStripMenuItem"
        Me.FlagsHandlingToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.FlagsHandlingToolStripMenuItem.Text = "Flags - Handling"
        '
        'FlagsImmuneToolStripMenuItem
        '
        Me.FlagsImmuneToolStripMenuItem.Name = "FlagsImmuneToolStripMenuItem"
        Me.FlagsImmuneToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.FlagsImmuneToolStripMenuItem.Text = "Flags - Immune"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(179, 6)
        '
        'ZBuilderToolStripMenuItem
        '
        Me.ZBuilderToolStripMenuItem.Name = "ZBuilderToolStripMenuItem"
        Me.ZBuilderToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ZBuilderToolStripMenuItem.Text = "7z Builder"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'AudioSamplesToolStripMenuItem
        '
        Me.AudioSamplesToolStripMenuItem.Name = "AudioSamplesToolStripMenuItem"
        Me.AudioSamplesToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.AudioSamplesToolStripMenuItem.Text = "Audio Samples - Car"
        '
        'CarcolsSelectorToolStripMenuItem
        '
        Me.CarcolsSelectorToolStripMenuItem.Name = "CarcolsSelectorToolStripMenuItem"
        Me.CarcolsSelectorToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.CarcolsSelectorToolStripMenuItem.Text = "Carcols Editor (v2)"
        '
        'GTADataConvertToolStripMenuItem
        '
        Me.GTADataConvertToolStripMenuItem.Name = "GTADataConvertToolStripMenuItem"
        Me.GTADataConvertToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.GTADataConvertToolStripMenuItem.Text = "GTA Data Convert"
        '
        'SampleXMLToolStripMenuItem
        '
        Me.SampleXMLToolStripMenuItem.Name = "SampleXMLToolStripMenuItem"
        Me.SampleXMLToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.SampleXMLToolStripMenuItem.Text = "Sample XMLs"
        '
        'WheelModelToolStripMenuItem
        '
        Me.WheelModelToolStripMenuItem.Name = "WheelModelToolStripMenuItem"
        Me.WheelModelToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.WheelModelToolStripMenuItem.Text = "Wheel Model"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(179, 6)
        '
        'AppSettingsToolStripMenuItem
        '
        Me.AppSettingsToolStripMenuItem.Name = "AppSettingsToolStripMenuItem"
        Me.AppSettingsToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.AppSettingsToolStripMenuItem.Text = "App Settings"
        '
        'OldCarcolChartsToolStripMenuItem
        '
        Me.OldCarcolChartsToolStripMenuItem.Name = "OldCarcolChartsToolStripMenuItem"
        Me.OldCarcolChartsToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.OldCarcolChartsToolStripMenuItem.Text = "Old Carcol Charts"
        '
        'MessinRoundToolStripMenuItem
        '
        Me.MessinRoundToolStripMenuItem.Name = "MessinRoundToolStripMenuItem"
        Me.MessinRoundToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.MessinRoundToolStripMenuItem.Text = "Messin Round"
        '
        'SplashToolStripMenuItem
        '
        Me.SplashToolStripMenuItem.Name = "SplashToolStripMenuItem"
        Me.SplashToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.SplashToolStripMenuItem.Text = "Splash"
        '
        'windo_XMLbuilder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(672, 482)
        Me.Controls.Add(Me.StatusStripXMLtype)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "windo_XMLbuilder"
        Me.Text = "XML Builder dotNet - Beta 1.0"
        Me.StatusStripXMLtype.ResumeLayout(False)
        Me.StatusStripXMLtype.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStripXMLtype As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents typeCAR_btn As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents typeBIKE_btn As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents typeBOAT_btn As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents typeHELI_btn As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents typePLANE_btn As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuStripPlaceholderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CarXMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BikeXMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FlagsImmuneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FlagsExtrasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FlagsHandlingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WheelModelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SampleXMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZBuilderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AudioSamplesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CarcolsSelectorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GTADataConvertToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AppSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OldCarcolChartsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MessinRoundToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplashToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
