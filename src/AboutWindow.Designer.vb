<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutWindow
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
        Me.lbl_aboutname = New System.Windows.Forms.Label()
        Me.lbl_aboutcredits = New System.Windows.Forms.Label()
        Me.btn_aboutok = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_aboutname
        '
        Me.lbl_aboutname.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_aboutname.Location = New System.Drawing.Point(12, 9)
        Me.lbl_aboutname.Name = "lbl_aboutname"
        Me.lbl_aboutname.Size = New System.Drawing.Size(320, 50)
        Me.lbl_aboutname.TabIndex = 0
        Me.lbl_aboutname.Text = "XML Builder dotNet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Beta 1.0"
        '
        'lbl_aboutcredits
        '
        Me.lbl_aboutcredits.Location = New System.Drawing.Point(12, 66)
        Me.lbl_aboutcredits.Name = "lbl_aboutcredits"
        Me.lbl_aboutcredits.Size = New System.Drawing.Size(320, 80)
        Me.lbl_aboutcredits.TabIndex = 1
        Me.lbl_aboutcredits.Text = "Created by SampleAuthor and VehicleModder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Support at http://sampleauthor.example" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Resources at http://sampleauthor.example/blog/welcome/2012-12-23-4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Compression Provided By - 7-Zip Copyright (C) 1999-2010 Igor Pavlov."
        '
        'btn_aboutok
        '
        Me.btn_aboutok.Location = New System.Drawing.Point(257, 152)
        Me.btn_aboutok.Name = "btn_aboutok"
        Me.btn_aboutok.Size = New System.Drawing.Size(75, 23)
        Me.btn_aboutok.TabIndex = 2
        Me.btn_aboutok.Text = "OK"
        Me.btn_aboutok.UseVisualStyleBackColor = True
        '
        'AboutWindow
        '
        Me.AcceptButton = Me.btn_aboutok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 187)
        Me.Controls.Add(Me.btn_aboutok)
        Me.Controls.Add(Me.lbl_aboutcredits)
        Me.Controls.Add(Me.lbl_aboutname)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutWindow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About XML Builder dotNet"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_aboutname As System.Windows.Forms.Label
    Friend WithEvents lbl_aboutcredits As System.Windows.Forms.Label
    Friend WithEvents btn_aboutok As System.Windows.Forms.Button
End Class
