<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class windo_7zBuilder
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(windo_7zBuilder))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.filesnames = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.fileslocation = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btn_addfile = New System.Windows.Forms.Button()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.btn_removefile = New System.Windows.Forms.Button()
        Me.btn_zipmake = New System.Windows.Forms.Button()
        Me.btn_lastoutput = New System.Windows.Forms.Button()
        Me.cb_usexmldata = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.HELP_7z_BTN = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.filesnames, Me.fileslocation})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.HideSelection = False
        Me.ListView1.LabelWrap = False
        Me.ListView1.Location = New System.Drawing.Point(12, 32)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.ShowItemToolTips = True
        Me.ListView1.Size = New System.Drawing.Size(558, 304)
        Me.ListView1.TabIndex = 11
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'filesnames
        '
        Me.filesnames.Text = "Name"
        Me.filesnames.Width = 117
        '
        'fileslocation
        '
        Me.fileslocation.Text = "Location"
        Me.fileslocation.Width = 435
        '
        'btn_addfile
        '
        Me.btn_addfile.Location = New System.Drawing.Point(12, 342)
        Me.btn_addfile.Name = "btn_addfile"
        Me.btn_addfile.Size = New System.Drawing.Size(75, 23)
        Me.btn_addfile.TabIndex = 12
        Me.btn_addfile.Text = "Add File"
        Me.btn_addfile.UseVisualStyleBackColor = True
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "AddFile7zData"
        '
        'btn_removefile
        '
        Me.btn_removefile.Location = New System.Drawing.Point(93, 342)
        Me.btn_removefile.Name = "btn_removefile"
        Me.btn_removefile.Size = New System.Drawing.Size(75, 23)
        Me.btn_removefile.TabIndex = 13
        Me.btn_removefile.Text = "Remove"
        Me.btn_removefile.UseVisualStyleBackColor = True
        '
        'btn_zipmake
        '
        Me.btn_zipmake.Location = New System.Drawing.Point(297, 342)
        Me.btn_zipmake.Name = "btn_zipmake"
        Me.btn_zipmake.Size = New System.Drawing.Size(75, 23)
        Me.btn_zipmake.TabIndex = 14
        Me.btn_zipmake.Text = "Save 7z"
        Me.btn_zipmake.UseVisualStyleBackColor = True
        '
        'btn_lastoutput
        '
        Me.btn_lastoutput.Location = New System.Drawing.Point(447, 342)
        Me.btn_lastoutput.Name = "btn_lastoutput"
        Me.btn_lastoutput.Size = New System.Drawing.Size(123, 23)
        Me.btn_lastoutput.TabIndex = 15
        Me.btn_lastoutput.Text = "Last Output Folder"
        Me.btn_lastoutput.UseVisualStyleBackColor = True
        '
        'cb_usexmldata
        '
        Me.cb_usexmldata.AutoSize = True
        Me.cb_usexmldata.Location = New System.Drawing.Point(12, 371)
        Me.cb_usexmldata.Name = "cb_usexmldata"
        Me.cb_usexmldata.Size = New System.Drawing.Size(171, 17)
        Me.cb_usexmldata.TabIndex = 16
        Me.cb_usexmldata.Text = "Use XML Builder Data for XML"
        Me.cb_usexmldata.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(251, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "7z Vehicle Archive Builder - Version 1.0 - Revision 2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(238, 427)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(337, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Compression Provided By - 7-Zip Copyright (C) 1999-2010 Igor Pavlov."
        '
        'HELP_7z_BTN
        '
        Me.HELP_7z_BTN.Location = New System.Drawing.Point(12, 417)
        Me.HELP_7z_BTN.Name = "HELP_7z_BTN"
        Me.HELP_7z_BTN.Size = New System.Drawing.Size(49, 23)
        Me.HELP_7z_BTN.TabIndex = 19
        Me.HELP_7z_BTN.Text = "Help"
        Me.HELP_7z_BTN.UseVisualStyleBackColor = True
        '
        'windo_7zBuilder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(587, 449)
        Me.Controls.Add(Me.HELP_7z_BTN)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cb_usexmldata)
        Me.Controls.Add(Me.btn_lastoutput)
        Me.Controls.Add(Me.btn_zipmake)
        Me.Controls.Add(Me.btn_removefile)
        Me.Controls.Add(Me.btn_addfile)
        Me.Controls.Add(Me.ListView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "windo_7zBuilder"
        Me.Text = "7z Vehicle Archive Builder"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents filesnames As System.Windows.Forms.ColumnHeader
    Friend WithEvents fileslocation As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_addfile As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btn_removefile As System.Windows.Forms.Button
    Friend WithEvents btn_zipmake As System.Windows.Forms.Button
    Friend WithEvents btn_lastoutput As System.Windows.Forms.Button
    Friend WithEvents cb_usexmldata As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents HELP_7z_BTN As System.Windows.Forms.Button
End Class
