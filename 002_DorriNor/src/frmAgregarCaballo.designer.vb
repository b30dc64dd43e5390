Partial Class frmAgregarCaballo
    Inherits CommonUI.VentanaBase

    Friend WithEvents ComboPelos As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboRazas As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents comboSeñasPatas As System.Windows.Forms.ComboBox
    Friend WithEvents comboSeñasCabeza As System.Windows.Forms.ComboBox
    Friend WithEvents comboSeñasCuerpo As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TBADN As System.Windows.Forms.TextBox
    Friend WithEvents TBDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboAsociacion As System.Windows.Forms.ComboBox
    Friend WithEvents btnAddAsociacion As CommonUI.MGButton
    Friend WithEvents btnAddRaza As CommonUI.MGButton
    Friend WithEvents btnAddPelo As CommonUI.MGButton
    Friend WithEvents ComboCategoria As System.Windows.Forms.ImageCombo
    Friend WithEvents btnAddCategoria As CommonUI.MGButton
    Friend WithEvents lblCategoria As System.Windows.Forms.Label
    Friend WithEvents CheckFecha As System.Windows.Forms.CheckBox
    Friend WithEvents ImageListCategorias As System.Windows.Forms.ImageList
    Friend WithEvents BalloonToolTip1 As CustomTooltip.BalloonToolTip
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMicrochip As System.Windows.Forms.TextBox
    Friend WithEvents pbAdd As System.Windows.Forms.PictureBox
    Friend WithEvents btnAddSeñasPatas As CommonUI.MGButton
    Friend WithEvents btnAddSeñasCabeza As CommonUI.MGButton
    Friend WithEvents btnAddSeñasCuerpo As CommonUI.MGButton
    Friend WithEvents btnCheckNames As CommonUI.MGButton
End Class
