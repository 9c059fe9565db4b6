Partial Class frmImport
    Inherits System.Windows.Forms.Form

    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents cbMandante As ComboBox
    Friend WithEvents txtIDMan As TextBox
    Friend WithEvents Label47 As Label
    Friend WithEvents lblCaric As Label
    Friend WithEvents PB1 As ProgressBar
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtFile As TextBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents cbCliente As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtIDCli As TextBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtPercAge As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtPercIva As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtPercAge1 As TextBox
    Friend WithEvents GroupBoxRate As GroupBox
    Friend WithEvents Lista As DataGridView
    Friend WithEvents listaFatture As DataGridView
    Friend WithEvents Label11 As Label
    Friend WithEvents lblnumerorigheordine As Label
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents ChMetel As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button23 As Button
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents btnAnnulla As Button
End Class
