<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Help_7z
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
        Me.txt_help7z = New System.Windows.Forms.TextBox()
        Me.btn_help7zok = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txt_help7z
        '
        Me.txt_help7z.Location = New System.Drawing.Point(12, 12)
        Me.txt_help7z.Multiline = True
        Me.txt_help7z.Name = "txt_help7z"
        Me.txt_help7z.ReadOnly = True
        Me.txt_help7z.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_help7z.Size = New System.Drawing.Size(400, 200)
        Me.txt_help7z.TabIndex = 0
        Me.txt_help7z.Text = "Add File: choose the vehicle's files (dff, txd, col, xml) to put in the archive. A file with the same name as one already listed replaces it." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Remove: takes the selected files off the list." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use XML Builder Data for XML: also puts the XML shown in the car editor into the archive, as MVLVehicleData.xml." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Save 7z: choose the archive's name and folder; the archive is made there from the listed files. It needs 7-Zip's 7zr.exe beside XML Builder." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Last Output Folder: opens the folder the last archive was saved in."
        '
        'btn_help7zok
        '
        Me.btn_help7zok.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btn_help7zok.Location = New System.Drawing.Point(337, 218)
        Me.btn_help7zok.Name = "btn_help7zok"
        Me.btn_help7zok.Size = New System.Drawing.Size(75, 23)
        Me.btn_help7zok.TabIndex = 1
        Me.btn_help7zok.Text = "OK"
        Me.btn_help7zok.UseVisualStyleBackColor = True
        '
        'Help_7z
        '
        Me.AcceptButton = Me.btn_help7zok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 253)
        Me.Controls.Add(Me.btn_help7zok)
        Me.Controls.Add(Me.txt_help7z)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Help_7z"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "7z Vehicle Archive Builder - Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_help7z As System.Windows.Forms.TextBox
    Friend WithEvents btn_help7zok As System.Windows.Forms.Button
End Class
