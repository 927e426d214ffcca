''' <summary>
''' One rune shown large. frmRuny0-3 and frmProjekt fill imgKamien, lblNazwa (name) and
''' lblKamien (meaning), then show, place and hide the form themselves.
''' </summary>
Public Class frmKamien
End Class
