Partial Class Form37
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label265 As System.Windows.Forms.Label
    Friend WithEvents ComboBox93 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox94 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox95 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox96 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox91 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox75 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents Label254 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents 設定Adapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Kaisen_DataSet As WindowsApplication1.DataSet2
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
