Partial Class frmTarot
    Inherits System.Windows.Forms.Form

    Friend WithEvents fraSygnifikator As GroupBox
    Friend WithEvents imgPartner As PictureBox
    Friend WithEvents imgSygnifikator As PictureBox
    Friend WithEvents chkPartner As CheckBox
    Friend WithEvents chkSygnifikator As CheckBox
    Friend WithEvents imgUkład As PictureBox
    Friend WithEvents lblUkład As Label
    Friend WithEvents fraLosowo As GroupBox
    Friend WithEvents optCiągnięcie As RadioButton
    Friend WithEvents optLosowanie As RadioButton
    Friend WithEvents optPartner As RadioButton
    Friend WithEvents optSygnifikator As RadioButton
    Friend WithEvents fraWybór As GroupBox
    Friend WithEvents optDuże As RadioButton
    Friend WithEvents optMałe As RadioButton
    Friend WithEvents optTalia As RadioButton
    Friend WithEvents fraKarty As GroupBox
    Friend WithEvents chkWspak As CheckBox
    Friend WithEvents fraRozkład As GroupBox
    Public WithEvents txtUwagi As Label
    Friend WithEvents lblPytanie As Label
    Friend WithEvents txtPytanie As TextBox
    Friend WithEvents lblRozkład As Label
    Friend WithEvents cboRozkład As ComboBox
    Friend WithEvents cboUkład As ComboBox
    Friend WithEvents lblUklad As Label
    Public WithEvents cmdOdwracanie As Button
    Public WithEvents cmdTasuj As Button
    Public WithEvents cmdMieszaj As Button
    Public WithEvents cmdPrzełóż2 As Button
    Public WithEvents cmdPrzełóż3 As Button
    Public WithEvents cmdZłóż As Button
    Public WithEvents cmdRozkład As Button
    Public WithEvents cmdExit As Button
    Public WithEvents cmdNowaSesja As Button
    Public WithEvents cmdWybór1a As Button
    Public WithEvents cmdWybór1 As Button
    Public WithEvents cmdWybór3 As Button
    Public WithEvents cmdWybór2 As Button
    Public WithEvents cmdWybór0 As Button
    Friend WithEvents imgTasuj2 As PictureBox
    Friend WithEvents imgTasuj1 As PictureBox
    Friend WithEvents imgTasuj4 As PictureBox
End Class
