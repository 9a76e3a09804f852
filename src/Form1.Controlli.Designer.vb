Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtdue As TextBox
    Friend WithEvents optcvt As RadioButton
    Friend WithEvents optpowershift As RadioButton
    Friend WithEvents optstandard As RadioButton
    Friend WithEvents CBreversibile As CheckBox
    Friend WithEvents optnocabina As RadioButton
    Friend WithEvents optcabina As RadioButton
    Friend WithEvents prnlistino As Label
    Friend WithEvents Plscalcola As Button
    Friend WithEvents optacciaio As RadioButton
    Friend WithEvents optgomma As RadioButton
    Friend WithEvents optautolivellante As RadioButton
    Friend WithEvents optfissa As RadioButton
    Friend WithEvents optgirasole As RadioButton
    Friend WithEvents optfrumento As RadioButton
    Friend WithEvents optmais As RadioButton
    Friend WithEvents opttrainate As RadioButton
    Friend WithEvents optsemoventi As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblpeso As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Button2 As Button
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents Button1 As Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
    Friend WithEvents Label6 As Label
    Friend WithEvents PictureBox1 As PictureBox
End Class
