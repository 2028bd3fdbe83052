<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class windo_wheelmodel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(windo_wheelmodel))
        Me.wheel_alloy = New System.Windows.Forms.PictureBox()
        Me.wheel_classic = New System.Windows.Forms.PictureBox()
        Me.wheel_lighttruck = New System.Windows.Forms.PictureBox()
        Me.wheel_lightvan = New System.Windows.Forms.PictureBox()
        Me.wheel_offroad = New System.Windows.Forms.PictureBox()
        Me.wheel_rim = New System.Windows.Forms.PictureBox()
        Me.wheel_saloon = New System.Windows.Forms.PictureBox()
        Me.wheel_smallcar = New System.Windows.Forms.PictureBox()
        Me.wheel_sport = New System.Windows.Forms.PictureBox()
        Me.wheel_truck = New System.Windows.Forms.PictureBox()
        Me.wheel_1 = New System.Windows.Forms.RadioButton()
        Me.wheel_2 = New System.Windows.Forms.RadioButton()
        Me.wheel_3 = New System.Windows.Forms.RadioButton()
        Me.wheel_4 = New System.Windows.Forms.RadioButton()
        Me.wheel_5 = New System.Windows.Forms.RadioButton()
        Me.wheel_6 = New System.Windows.Forms.RadioButton()
        Me.wheel_7 = New System.Windows.Forms.RadioButton()
        Me.wheel_8 = New System.Windows.Forms.RadioButton()
        Me.wheel_9 = New System.Windows.Forms.RadioButton()
        Me.wheel_10 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.wheel_alloy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wheel_classic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wheel_lighttruck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wheel_lightvan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wheel_offroad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wheel_rim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wheel_saloon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wheel_smallcar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wheel_sport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wheel_truck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'wheel_alloy
        '
        Me.wheel_alloy.Cursor = System.Windows.Forms.Cursors.Default
        Me.wheel_alloy.Image = My.Resources.Resources.Wheel_alloy
        Me.wheel_alloy.Location = New System.Drawing.Point(152, 134)
        Me.wheel_alloy.Name = "wheel_alloy"
        Me.wheel_alloy.Size = New System.Drawing.Size(64, 64)
        Me.wheel_alloy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.wheel_alloy.TabIndex = 0
        Me.wheel_alloy.TabStop = False
        '
        'wheel_classic
        '
        Me.wheel_classic.Image = My.Resources.Resources.Wheel_classic
        Me.wheel_classic.Location = New System.Drawing.Point(82, 134)
        Me.wheel_classic.Name = "wheel_classic"
        Me.wheel_classic.Size = New System.Drawing.Size(64, 64)
        Me.wheel_classic.TabIndex = 1
        Me.wheel_classic.TabStop = False
        '
        'wheel_lighttruck
        '
        Me.wheel_lighttruck.Image = My.Resources.Resources.Wheel_lighttruck
        Me.wheel_lighttruck.Location = New System.Drawing.Point(222, 134)
        Me.wheel_lighttruck.Name = "wheel_lighttruck"
        Me.wheel_lighttruck.Size = New System.Drawing.Size(64, 64)
        Me.wheel_lighttruck.TabIndex = 2
        Me.wheel_lighttruck.TabStop = False
        '
        'wheel_lightvan
        '
        Me.wheel_lightvan.Image = My.Resources.Resources.Wheel_lightvan
        Me.wheel_lightvan.Location = New System.Drawing.Point(12, 134)
        Me.wheel_lightvan.Name = "wheel_lightvan"
        Me.wheel_lightvan.Size = New System.Drawing.Size(64, 64)
        Me.wheel_lightvan.TabIndex = 3
        Me.wheel_lightvan.TabStop = False
        '
        'wheel_offroad
        '
        Me.wheel_offroad.Image = My.Resources.Resources.Wheel_offroad
        Me.wheel_offroad.Location = New System.Drawing.Point(82, 12)
        Me.wheel_offroad.Name = "wheel_offroad"
        Me.wheel_offroad.Size = New System.Drawing.Size(64, 64)
        Me.wheel_offroad.TabIndex = 4
        Me.wheel_offroad.TabStop = False
        '
        'wheel_rim
        '
        Me.wheel_rim.Image = My.Resources.Resources.Wheel_rim
        Me.wheel_rim.Location = New System.Drawing.Point(12, 12)
        Me.wheel_rim.Name = "wheel_rim"
        Me.wheel_rim.Size = New System.Drawing.Size(64, 64)
        Me.wheel_rim.TabIndex = 5
        Me.wheel_rim.TabStop = False
        '
        'wheel_saloon
        '
        Me.wheel_saloon.Image = My.Resources.Resources.Wheel_saloon
        Me.wheel_saloon.Location = New System.Drawing.Point(292, 12)
        Me.wheel_saloon.Name = "wheel_saloon"
        Me.wheel_saloon.Size = New System.Drawing.Size(64, 64)
        Me.wheel_saloon.TabIndex = 6
        Me.wheel_saloon.TabStop = False
        '
        'wheel_smallcar
        '
        Me.wheel_smallcar.Image = My.Resources.Resources.Wheel_smallcar
        Me.wheel_smallcar.Location = New System.Drawing.Point(292, 134)
        Me.wheel_smallcar.Name = "wheel_smallcar"
        Me.wheel_smallcar.Size = New System.Drawing.Size(64, 64)
        Me.wheel_smallcar.TabIndex = 7
        Me.wheel_smallcar.TabStop = False
        '
        'wheel_sport
        '
        Me.wheel_sport.Image = My.Resources.Resources.Wheel_sport
        Me.wheel_sport.Location = New System.Drawing.Point(222, 12)
        Me.wheel_sport.Name = "wheel_sport"
        Me.wheel_sport.Size = New System.Drawing.Size(64, 64)
        Me.wheel_sport.TabIndex = 8
        Me.wheel_sport.TabStop = False
        '
        'wheel_truck
        '
        Me.wheel_truck.Image = My.Resources.Resources.Wheel_truck
        Me.wheel_truck.Location = New System.Drawing.Point(152, 12)
        Me.wheel_truck.Name = "wheel_truck"
        Me.wheel_truck.Size = New System.Drawing.Size(64, 64)
        Me.wheel_truck.TabIndex = 9
        Me.wheel_truck.TabStop = False
        '
        'wheel_1
        '
        Me.wheel_1.AutoSize = True
        Me.wheel_1.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.wheel_1.Location = New System.Drawing.Point(29, 82)
        Me.wheel_1.Name = "wheel_1"
        Me.wheel_1.Size = New System.Drawing.Size(29, 30)
        Me.wheel_1.TabIndex = 30
        Me.wheel_1.TabStop = True
        Me.wheel_1.Text = "237"
        Me.wheel_1.UseVisualStyleBackColor = True
        '
        'wheel_2
        '
        Me.wheel_2.AutoSize = True
        Me.wheel_2.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.wheel_2.Location = New System.Drawing.Point(99, 82)
        Me.wheel_2.Name = "wheel_2"
        Me.wheel_2.Size = New System.Drawing.Size(29, 30)
        Me.wheel_2.TabIndex = 31
        Me.wheel_2.TabStop = True
        Me.wheel_2.Text = "238"
        Me.wheel_2.UseVisualStyleBackColor = True
        '
        'wheel_3
        '
        Me.wheel_3.AutoSize = True
        Me.wheel_3.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.wheel_3.Location = New System.Drawing.Point(169, 82)
        Me.wheel_3.Name = "wheel_3"
        Me.wheel_3.Size = New System.Drawing.Size(29, 30)
        Me.wheel_3.TabIndex = 32
        Me.wheel_3.TabStop = True
        Me.wheel_3.Text = "239"
        Me.wheel_3.UseVisualStyleBackColor = True
        '
        'wheel_4
        '
        Me.wheel_4.AutoSize = True
        Me.wheel_4.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.wheel_4.Location = New System.Drawing.Point(239, 82)
        Me.wheel_4.Name = "wheel_4"
        Me.wheel_4.Size = New System.Drawing.Size(29, 30)
        Me.wheel_4.TabIndex = 33
        Me.wheel_4.TabStop = True
        Me.wheel_4.Text = "250"
        Me.wheel_4.UseVisualStyleBackColor = True
        '
        'wheel_5
        '
        Me.wheel_5.AutoSize = True
        Me.wheel_5.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.wheel_5.Location = New System.Drawing.Point(309, 82)
        Me.wheel_5.Name = "wheel_5"
        Me.wheel_5.Size = New System.Drawing.Size(29, 30)
        Me.wheel_5.TabIndex = 34
        Me.wheel_5.TabStop = True
        Me.wheel_5.Text = "251"
        Me.wheel_5.UseVisualStyleBackColor = True
        '
        'wheel_6
        '
        Me.wheel_6.AutoSize = True
        Me.wheel_6.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.wheel_6.Location = New System.Drawing.Point(29, 204)
        Me.wheel_6.Name = "wheel_6"
        Me.wheel_6.Size = New System.Drawing.Size(29, 30)
        Me.wheel_6.TabIndex = 35
        Me.wheel_6.TabStop = True
        Me.wheel_6.Text = "252"
        Me.wheel_6.UseVisualStyleBackColor = True
        '
        'wheel_7
        '
        Me.wheel_7.AutoSize = True
        Me.wheel_7.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.wheel_7.Location = New System.Drawing.Point(99, 204)
        Me.wheel_7.Name = "wheel_7"
        Me.wheel_7.Size = New System.Drawing.Size(29, 30)
        Me.wheel_7.TabIndex = 36
        Me.wheel_7.TabStop = True
        Me.wheel_7.Text = "253"
        Me.wheel_7.UseVisualStyleBackColor = True
        '
        'wheel_8
        '
        Me.wheel_8.AutoSize = True
        Me.wheel_8.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.wheel_8.Location = New System.Drawing.Point(169, 204)
        Me.wheel_8.Name = "wheel_8"
        Me.wheel_8.Size = New System.Drawing.Size(29, 30)
        Me.wheel_8.TabIndex = 37
        Me.wheel_8.TabStop = True
        Me.wheel_8.Text = "254"
        Me.wheel_8.UseVisualStyleBackColor = True
        '
        'wheel_9
        '
        Me.wheel_9.AutoSize = True
        Me.wheel_9.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.wheel_9.Location = New System.Drawing.Point(239, 204)
        Me.wheel_9.Name = "wheel_9"
        Me.wheel_9.Size = New System.Drawing.Size(29, 30)
        Me.wheel_9.TabIndex = 38
        Me.wheel_9.TabStop = True
        Me.wheel_9.Text = "255"
        Me.wheel_9.UseVisualStyleBackColor = True
        '
        'wheel_10
        '
        Me.wheel_10.AutoSize = True
        Me.wheel_10.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.wheel_10.Location = New System.Drawing.Point(309, 204)
        Me.wheel_10.Name = "wheel_10"
        Me.wheel_10.Size = New System.Drawing.Size(29, 30)
        Me.wheel_10.TabIndex = 39
        Me.wheel_10.TabStop = True
        Me.wheel_10.Text = "256"
        Me.wheel_10.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 242)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(365, 39)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'windo_wheelmodel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(369, 290)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.wheel_10)
        Me.Controls.Add(Me.wheel_9)
        Me.Controls.Add(Me.wheel_8)
        Me.Controls.Add(Me.wheel_7)
        Me.Controls.Add(Me.wheel_6)
        Me.Controls.Add(Me.wheel_5)
        Me.Controls.Add(Me.wheel_4)
        Me.Controls.Add(Me.wheel_3)
        Me.Controls.Add(Me.wheel_2)
        Me.Controls.Add(Me.wheel_1)
        Me.Controls.Add(Me.wheel_truck)
        Me.Controls.Add(Me.wheel_sport)
        Me.Controls.Add(Me.wheel_smallcar)
        Me.Controls.Add(Me.wheel_saloon)
        Me.Controls.Add(Me.wheel_rim)
        Me.Controls.Add(Me.wheel_offroad)
        Me.Controls.Add(Me.wheel_lightvan)
        Me.Controls.Add(Me.wheel_lighttruck)
        Me.Controls.Add(Me.wheel_classic)
        Me.Controls.Add(Me.wheel_alloy)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "windo_wheelmodel"
        Me.Text = "Wheel Model Selection"
        CType(Me.wheel_alloy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wheel_classic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wheel_lighttruck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wheel_lightvan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wheel_offroad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wheel_rim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wheel_saloon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wheel_smallcar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wheel_sport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wheel_truck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents wheel_alloy As System.Windows.Forms.PictureBox
    Friend WithEvents wheel_classic As System.Windows.Forms.PictureBox
    Friend WithEvents wheel_lighttruck As System.Windows.Forms.PictureBox
    Friend WithEvents wheel_lightvan As System.Windows.Forms.PictureBox
    Friend WithEvents wheel_offroad As System.Windows.Forms.PictureBox
    Friend WithEvents wheel_rim As System.Windows.Forms.PictureBox
    Friend WithEvents wheel_saloon As System.Windows.Forms.PictureBox
    Friend WithEvents wheel_smallcar As System.Windows.Forms.PictureBox
    Friend WithEvents wheel_sport As System.Windows.Forms.PictureBox
    Friend WithEvents wheel_truck As System.Windows.Forms.PictureBox
    Friend WithEvents wheel_1 As System.Windows.Forms.RadioButton
    Friend WithEvents wheel_2 As System.Windows.Forms.RadioButton
    Friend WithEvents wheel_3 As System.Windows.Forms.RadioButton
    Friend WithEvents wheel_4 As System.Windows.Forms.RadioButton
    Friend WithEvents wheel_5 As System.Windows.Forms.RadioButton
    Friend WithEvents wheel_6 As System.Windows.Forms.RadioButton
    Friend WithEvents wheel_7 As System.Windows.Forms.RadioButton
    Friend WithEvents wheel_8 As System.Windows.Forms.RadioButton
    Friend WithEvents wheel_9 As System.Windows.Forms.RadioButton
    Friend WithEvents wheel_10 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
