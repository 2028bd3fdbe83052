Partial Class windo_carXML
    Inherits System.Windows.Forms.Form

    Friend WithEvents Ecarcol7 As System.Windows.Forms.TextBox
    Friend WithEvents Ecarcol6 As System.Windows.Forms.TextBox
    Friend WithEvents Ecarcol5 As System.Windows.Forms.TextBox
    Friend WithEvents Ecarcol4 As System.Windows.Forms.TextBox
    Friend WithEvents Ecarcol3 As System.Windows.Forms.TextBox
    Friend WithEvents Ecarcol2 As System.Windows.Forms.TextBox
    Friend WithEvents Ecarcol1 As System.Windows.Forms.TextBox
    Friend WithEvents Ecarcol16 As System.Windows.Forms.TextBox
    Friend WithEvents Ecarcol15 As System.Windows.Forms.TextBox
    Friend WithEvents Ecarcol14 As System.Windows.Forms.TextBox
    Friend WithEvents Ecarcol13 As System.Windows.Forms.TextBox
    Friend WithEvents combo_coltyp1 As System.Windows.Forms.ComboBox
    Friend WithEvents cb_carcol1 As System.Windows.Forms.CheckBox
    Friend WithEvents combo_coltyp16 As System.Windows.Forms.ComboBox
    Friend WithEvents combo_coltyp15 As System.Windows.Forms.ComboBox
    Friend WithEvents combo_coltyp14 As System.Windows.Forms.ComboBox
    Friend WithEvents combo_coltyp13 As System.Windows.Forms.ComboBox
    Friend WithEvents combo_coltyp12 As System.Windows.Forms.ComboBox
    Friend WithEvents combo_coltyp11 As System.Windows.Forms.ComboBox
    Friend WithEvents combo_coltyp10 As System.Windows.Forms.ComboBox
    Friend WithEvents combo_coltyp9 As System.Windows.Forms.ComboBox
    Friend WithEvents combo_coltyp8 As System.Windows.Forms.ComboBox
    Friend WithEvents combo_coltyp7 As System.Windows.Forms.ComboBox
    Friend WithEvents combo_coltyp6 As System.Windows.Forms.ComboBox
    Friend WithEvents combo_coltyp5 As System.Windows.Forms.ComboBox
    Friend WithEvents combo_coltyp4 As System.Windows.Forms.ComboBox
    Friend WithEvents combo_coltyp3 As System.Windows.Forms.ComboBox
    Friend WithEvents combo_coltyp2 As System.Windows.Forms.ComboBox
    Friend WithEvents cb_carcol16 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_carcol15 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_carcol14 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_carcol13 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_carcol12 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_carcol11 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_carcol10 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_carcol9 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_carcol8 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_carcol7 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_carcol6 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_carcol5 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_carcol4 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_carcol3 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_carcol2 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

End Class
