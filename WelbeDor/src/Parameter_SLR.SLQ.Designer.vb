Partial Class Parameter_SLR
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label199 As Label
    Friend WithEvents NumericUpDown79 As NumericUpDown
    Friend WithEvents Label200 As Label
    Friend WithEvents Label185 As Label
    Friend WithEvents Label184 As Label
    Friend WithEvents NumericUpDown70 As NumericUpDown
    Friend WithEvents Label182 As Label
    Friend WithEvents Label181 As Label
    Friend WithEvents NumericUpDown69 As NumericUpDown
    Friend WithEvents Label204 As Label
    Friend WithEvents ComboBox17 As ComboBox
    Friend WithEvents Label206 As Label
    Friend WithEvents Label205 As Label
    Friend WithEvents ComboBox18 As ComboBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents Label207 As Label
End Class
