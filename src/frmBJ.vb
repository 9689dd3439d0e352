''' <summary>
''' 印章与抬头的选择（Excel 模板的印章台头、抬头、公章、钱章等标签读它的下拉框）。程序中没有地方打开它，所以各项为空。
''' </summary>
Public Class frmBJ
    Inherits System.Windows.Forms.Form

    Friend ComboBox1印章台头, ComboBox2抬头, ComboBox3公章, ComboBox4钱章, ComboBox5, ComboBox6, ComboBox7印章台头, ComboBox8印章台头, ComboBox9印章台头,
        ComboBox10, ComboBox11, ComboBox12, ComboBox13, ComboBox14, ComboTieZhangTu As New ComboBox
End Class
