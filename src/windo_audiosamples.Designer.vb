<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class windo_audiosamples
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
        Me.lbl_enginfar = New System.Windows.Forms.Label()
        Me.txt_enginfar = New System.Windows.Forms.TextBox()
        Me.lbl_enginnear = New System.Windows.Forms.Label()
        Me.txt_enginnear = New System.Windows.Forms.TextBox()
        Me.lbl_ehornsample = New System.Windows.Forms.Label()
        Me.txt_ehornsample = New System.Windows.Forms.TextBox()
        Me.lbl_ehornfreq = New System.Windows.Forms.Label()
        Me.txt_ehornfreq = New System.Windows.Forms.TextBox()
        Me.lbl_esirensample = New System.Windows.Forms.Label()
        Me.txt_esirensample = New System.Windows.Forms.TextBox()
        Me.lbl_esirenfreq = New System.Windows.Forms.Label()
        Me.txt_esirenfreq = New System.Windows.Forms.TextBox()
        Me.lbl_edoorsound = New System.Windows.Forms.Label()
        Me.txt_edoorsound = New System.Windows.Forms.TextBox()
        Me.btn_audiook = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_enginfar
        '
        Me.lbl_enginfar.AutoSize = True
        Me.lbl_enginfar.Location = New System.Drawing.Point(12, 15)
        Me.lbl_enginfar.Name = "lbl_enginfar"
        Me.lbl_enginfar.TabIndex = 0
        Me.lbl_enginfar.Text = "Engine Far"
        '
        'txt_enginfar
        '
        Me.txt_enginfar.Location = New System.Drawing.Point(110, 12)
        Me.txt_enginfar.Name = "txt_enginfar"
        Me.txt_enginfar.Size = New System.Drawing.Size(145, 20)
        Me.txt_enginfar.TabIndex = 1
        '
        'lbl_enginnear
        '
        Me.lbl_enginnear.AutoSize = True
        Me.lbl_enginnear.Location = New System.Drawing.Point(12, 41)
        Me.lbl_enginnear.Name = "lbl_enginnear"
        Me.lbl_enginnear.TabIndex = 2
        Me.lbl_enginnear.Text = "Engine Near"
        '
        'txt_enginnear
        '
        Me.txt_enginnear.Location = New System.Drawing.Point(110, 38)
        Me.txt_enginnear.Name = "txt_enginnear"
        Me.txt_enginnear.Size = New System.Drawing.Size(145, 20)
        Me.txt_enginnear.TabIndex = 3
        '
        'lbl_ehornsample
        '
        Me.lbl_ehornsample.AutoSize = True
        Me.lbl_ehornsample.Location = New System.Drawing.Point(12, 67)
        Me.lbl_ehornsample.Name = "lbl_ehornsample"
        Me.lbl_ehornsample.TabIndex = 4
        Me.lbl_ehornsample.Text = "Horn Sample"
        '
        'txt_ehornsample
        '
        Me.txt_ehornsample.Location = New System.Drawing.Point(110, 64)
        Me.txt_ehornsample.Name = "txt_ehornsample"
        Me.txt_ehornsample.Size = New System.Drawing.Size(145, 20)
        Me.txt_ehornsample.TabIndex = 5
        '
        'lbl_ehornfreq
        '
        Me.lbl_ehornfreq.AutoSize = True
        Me.lbl_ehornfreq.Location = New System.Drawing.Point(12, 93)
        Me.lbl_ehornfreq.Name = "lbl_ehornfreq"
        Me.lbl_ehornfreq.TabIndex = 6
        Me.lbl_ehornfreq.Text = "Horn Freq"
        '
        'txt_ehornfreq
        '
        Me.txt_ehornfreq.Location = New System.Drawing.Point(110, 90)
        Me.txt_ehornfreq.Name = "txt_ehornfreq"
        Me.txt_ehornfreq.Size = New System.Drawing.Size(145, 20)
        Me.txt_ehornfreq.TabIndex = 7
        '
        'lbl_esirensample
        '
        Me.lbl_esirensample.AutoSize = True
        Me.lbl_esirensample.Location = New System.Drawing.Point(12, 119)
        Me.lbl_esirensample.Name = "lbl_esirensample"
        Me.lbl_esirensample.TabIndex = 8
        Me.lbl_esirensample.Text = "Siren Sample"
        '
        'txt_esirensample
        '
        Me.txt_esirensample.Location = New System.Drawing.Point(110, 116)
        Me.txt_esirensample.Name = "txt_esirensample"
        Me.txt_esirensample.Size = New System.Drawing.Size(145, 20)
        Me.txt_esirensample.TabIndex = 9
        '
        'lbl_esirenfreq
        '
        Me.lbl_esirenfreq.AutoSize = True
        Me.lbl_esirenfreq.Location = New System.Drawing.Point(12, 145)
        Me.lbl_esirenfreq.Name = "lbl_esirenfreq"
        Me.lbl_esirenfreq.TabIndex = 10
        Me.lbl_esirenfreq.Text = "Siren Freq"
        '
        'txt_esirenfreq
        '
        Me.txt_esirenfreq.Location = New System.Drawing.Point(110, 142)
        Me.txt_esirenfreq.Name = "txt_esirenfreq"
        Me.txt_esirenfreq.Size = New System.Drawing.Size(145, 20)
        Me.txt_esirenfreq.TabIndex = 11
        '
        'lbl_edoorsound
        '
        Me.lbl_edoorsound.AutoSize = True
        Me.lbl_edoorsound.Location = New System.Drawing.Point(12, 171)
        Me.lbl_edoorsound.Name = "lbl_edoorsound"
        Me.lbl_edoorsound.TabIndex = 12
        Me.lbl_edoorsound.Text = "Door Sound"
        '
        'txt_edoorsound
        '
        Me.txt_edoorsound.Location = New System.Drawing.Point(110, 168)
        Me.txt_edoorsound.Name = "txt_edoorsound"
        Me.txt_edoorsound.Size = New System.Drawing.Size(145, 20)
        Me.txt_edoorsound.TabIndex = 13
        '
        'btn_audiook
        '
        Me.btn_audiook.Location = New System.Drawing.Point(180, 196)
        Me.btn_audiook.Name = "btn_audiook"
        Me.btn_audiook.Size = New System.Drawing.Size(75, 23)
        Me.btn_audiook.TabIndex = 14
        Me.btn_audiook.Text = "OK"
        Me.btn_audiook.UseVisualStyleBackColor = True
        '
        'windo_audiosamples
        '
        Me.AcceptButton = Me.btn_audiook
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(267, 231)
        Me.Controls.Add(Me.btn_audiook)
        Me.Controls.Add(Me.txt_enginfar)
        Me.Controls.Add(Me.lbl_enginfar)
        Me.Controls.Add(Me.txt_enginnear)
        Me.Controls.Add(Me.lbl_enginnear)
        Me.Controls.Add(Me.txt_ehornsample)
        Me.Controls.Add(Me.lbl_ehornsample)
        Me.Controls.Add(Me.txt_ehornfreq)
        Me.Controls.Add(Me.lbl_ehornfreq)
        Me.Controls.Add(Me.txt_esirensample)
        Me.Controls.Add(Me.lbl_esirensample)
        Me.Controls.Add(Me.txt_esirenfreq)
        Me.Controls.Add(Me.lbl_esirenfreq)
        Me.Controls.Add(Me.txt_edoorsound)
        Me.Controls.Add(Me.lbl_edoorsound)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "windo_audiosamples"
        Me.Text = "Audio Samples"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_enginfar As System.Windows.Forms.Label
    Friend WithEvents txt_enginfar As System.Windows.Forms.TextBox
    Friend WithEvents lbl_enginnear As System.Windows.Forms.Label
    Friend WithEvents txt_enginnear As System.Windows.Forms.TextBox
    Friend WithEvents lbl_ehornsample As System.Windows.Forms.Label
    Friend WithEvents txt_ehornsample As System.Windows.Forms.TextBox
    Friend WithEvents lbl_ehornfreq As System.Windows.Forms.Label
    Friend WithEvents txt_ehornfreq As System.Windows.Forms.TextBox
    Friend WithEvents lbl_esirensample As System.Windows.Forms.Label
    Friend WithEvents txt_esirensample As System.Windows.Forms.TextBox
    Friend WithEvents lbl_esirenfreq As System.Windows.Forms.Label
    Friend WithEvents txt_esirenfreq As System.Windows.Forms.TextBox
    Friend WithEvents lbl_edoorsound As System.Windows.Forms.Label
    Friend WithEvents txt_edoorsound As System.Windows.Forms.TextBox
    Friend WithEvents btn_audiook As System.Windows.Forms.Button
End Class
