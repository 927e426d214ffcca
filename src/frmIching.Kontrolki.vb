Partial Class frmIching
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The imgMoneta picture boxes run from suffix 2 to 15, fourteen fields declared out of numeric
    ''' order. Each is WithEvents, so a Handles clause elsewhere in the partial class can bind to
    ''' it, and assigning a new instance to the field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents imgMoneta15 As System.Windows.Forms.PictureBox
    Friend WithEvents imgMoneta2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgMoneta11 As System.Windows.Forms.PictureBox
    Friend WithEvents imgMoneta14 As System.Windows.Forms.PictureBox
    Friend WithEvents imgMoneta13 As System.Windows.Forms.PictureBox
    Friend WithEvents imgMoneta12 As System.Windows.Forms.PictureBox
    Friend WithEvents imgMoneta10 As System.Windows.Forms.PictureBox
    Friend WithEvents imgMoneta9 As System.Windows.Forms.PictureBox
    Friend WithEvents imgMoneta8 As System.Windows.Forms.PictureBox
    Friend WithEvents imgMoneta7 As System.Windows.Forms.PictureBox
    Friend WithEvents imgMoneta6 As System.Windows.Forms.PictureBox
    Friend WithEvents imgMoneta5 As System.Windows.Forms.PictureBox
    Friend WithEvents imgMoneta4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgMoneta3 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' imgZegar, lblData and txtInfo stand apart from the numbered sets. txtInfo is a RichTextBox,
    ''' so it can hold formatted text rather than the plain text of a Label.
    ''' </summary>
    Friend WithEvents imgZegar As System.Windows.Forms.PictureBox
    Friend WithEvents lblData As System.Windows.Forms.Label
    Friend WithEvents txtInfo As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' cmdOK is the only Button among these fields. Being Friend, it and every other control here
    ''' can be reached from any code in the same assembly, not only from inside the form.
    ''' </summary>
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lblOpis As System.Windows.Forms.Label
    Friend WithEvents lblPodtytuł As System.Windows.Forms.Label
    ''' <summary>
    ''' imgLinia1 to imgLinia6 are the first of three parallel sets of six picture boxes. The Po and
    ''' Przed sets repeat suffixes 1 to 6, so a line number maps to one box in each set.
    ''' </summary>
    Friend WithEvents imgLinia1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia5 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia6 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia1Po As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia2Po As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia3Po As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia4Po As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia5Po As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia6Po As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia1Przed As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia2Przed As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia3Przed As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia4Przed As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia5Przed As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia6Przed As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' lblHexPrzed and lblHexPo carry the same Przed and Po suffixes as the picture box sets above.
    ''' </summary>
    Friend WithEvents lblHexPrzed As System.Windows.Forms.Label
    Friend WithEvents lblHexPo As System.Windows.Forms.Label
    Friend WithEvents lblZm As System.Windows.Forms.Label
End Class
