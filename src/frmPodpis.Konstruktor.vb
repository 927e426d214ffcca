' Builds the Windows form and gathers its five series of 24 labels (plain, A, B, C and D) into
' arrays, so that other code can reach each label by an index from 0 to 23 instead of by its own
' field name. Construction runs in a fixed order: InitializeComponent creates the controls, and
' then the arrays are refilled with those controls. Dispose releases the designer's component
' container before the base form does its own cleanup.
Partial Public Class frmPodpis
    Inherits System.Windows.Forms.Form

    'Wymagane przez Projektanta formularzy systemu Windows

    Public lblPseudo() As Label = {lblPseudo0, lblPseudo1, lblPseudo2, lblPseudo3, lblPseudo4, lblPseudo5, lblPseudo6, lblPseudo7, lblPseudo8, lblPseudo9, lblPseudo10, lblPseudo11, lblPseudo12, lblPseudo13, lblPseudo14, lblPseudo15, lblPseudo16, lblPseudo17, lblPseudo18, lblPseudo19, lblPseudo20, lblPseudo21, lblPseudo22, lblPseudo23}
    Public lblPseudoA() As Label = {lblPseudoA0, lblPseudoA1, lblPseudoA2, lblPseudoA3, lblPseudoA4, lblPseudoA5, lblPseudoA6, lblPseudoA7, lblPseudoA8, lblPseudoA9, lblPseudoA10, lblPseudoA11, lblPseudoA12, lblPseudoA13, lblPseudoA14, lblPseudoA15, lblPseudoA16, lblPseudoA17, lblPseudoA18, lblPseudoA19, lblPseudoA20, lblPseudoA21, lblPseudoA22, lblPseudoA23}
    Public lblPseudoB() As Label = {lblPseudoB0, lblPseudoB1, lblPseudoB2, lblPseudoB3, lblPseudoB4, lblPseudoB5, lblPseudoB6, lblPseudoB7, lblPseudoB8, lblPseudoB9, lblPseudoB10, lblPseudoB11, lblPseudoB12, lblPseudoB13, lblPseudoB14, lblPseudoB15, lblPseudoB16, lblPseudoB17, lblPseudoB18, lblPseudoB19, lblPseudoB20, lblPseudoB21, lblPseudoB22, lblPseudoB23}
    Public lblPseudoC() As Label = {lblPseudoC0, lblPseudoC1, lblPseudoC2, lblPseudoC3, lblPseudoC4, lblPseudoC5, lblPseudoC6, lblPseudoC7, lblPseudoC8, lblPseudoC9, lblPseudoC10, lblPseudoC11, lblPseudoC12, lblPseudoC13, lblPseudoC14, lblPseudoC15, lblPseudoC16, lblPseudoC17, lblPseudoC18, lblPseudoC19, lblPseudoC20, lblPseudoC21, lblPseudoC22, lblPseudoC23}
    Public lblPseudoD() As Label = {lblPseudoD0, lblPseudoD1, lblPseudoD2, lblPseudoD3, lblPseudoD4, lblPseudoD5, lblPseudoD6, lblPseudoD7, lblPseudoD8, lblPseudoD9, lblPseudoD10, lblPseudoD11, lblPseudoD12, lblPseudoD13, lblPseudoD14, lblPseudoD15, lblPseudoD16, lblPseudoD17, lblPseudoD18, lblPseudoD19, lblPseudoD20, lblPseudoD21, lblPseudoD22, lblPseudoD23}
    ''' <summary>
    ''' Upper bound 23 gives 24 elements, indices 0 to 23, the same range as each label array, so an
    ''' index valid for one is valid for the other.
    ''' </summary>
    Dim a(23) As Integer
    ''' <summary>
    ''' Starts as True for each new form instance.
    ''' </summary>
    Dim blokuj As Boolean = True

    ''' <summary>
    ''' Field initializers run before this body, when InitializeComponent has not yet created the
    ''' labels, so the arrays they build can hold Nothing entries.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Refilling each array here, after InitializeComponent, makes element i refer to the
        ' created control, e.g. lblPseudoA(5) is lblPseudoA5; moving these lines above
        ' InitializeComponent would fill the arrays with Nothing.
        lblPseudo = New Label() {lblPseudo0, lblPseudo1, lblPseudo2, lblPseudo3, lblPseudo4, lblPseudo5, lblPseudo6, lblPseudo7, lblPseudo8, lblPseudo9, lblPseudo10, lblPseudo11, lblPseudo12, lblPseudo13, lblPseudo14, lblPseudo15, lblPseudo16, lblPseudo17, lblPseudo18, lblPseudo19, lblPseudo20, lblPseudo21, lblPseudo22, lblPseudo23}
        lblPseudoA = New Label() {lblPseudoA0, lblPseudoA1, lblPseudoA2, lblPseudoA3, lblPseudoA4, lblPseudoA5, lblPseudoA6, lblPseudoA7, lblPseudoA8, lblPseudoA9, lblPseudoA10, lblPseudoA11, lblPseudoA12, lblPseudoA13, lblPseudoA14, lblPseudoA15, lblPseudoA16, lblPseudoA17, lblPseudoA18, lblPseudoA19, lblPseudoA20, lblPseudoA21, lblPseudoA22, lblPseudoA23}
        lblPseudoB = New Label() {lblPseudoB0, lblPseudoB1, lblPseudoB2, lblPseudoB3, lblPseudoB4, lblPseudoB5, lblPseudoB6, lblPseudoB7, lblPseudoB8, lblPseudoB9, lblPseudoB10, lblPseudoB11, lblPseudoB12, lblPseudoB13, lblPseudoB14, lblPseudoB15, lblPseudoB16, lblPseudoB17, lblPseudoB18, lblPseudoB19, lblPseudoB20, lblPseudoB21, lblPseudoB22, lblPseudoB23}
        lblPseudoC = New Label() {lblPseudoC0, lblPseudoC1, lblPseudoC2, lblPseudoC3, lblPseudoC4, lblPseudoC5, lblPseudoC6, lblPseudoC7, lblPseudoC8, lblPseudoC9, lblPseudoC10, lblPseudoC11, lblPseudoC12, lblPseudoC13, lblPseudoC14, lblPseudoC15, lblPseudoC16, lblPseudoC17, lblPseudoC18, lblPseudoC19, lblPseudoC20, lblPseudoC21, lblPseudoC22, lblPseudoC23}
        lblPseudoD = New Label() {lblPseudoD0, lblPseudoD1, lblPseudoD2, lblPseudoD3, lblPseudoD4, lblPseudoD5, lblPseudoD6, lblPseudoD7, lblPseudoD8, lblPseudoD9, lblPseudoD10, lblPseudoD11, lblPseudoD12, lblPseudoD13, lblPseudoD14, lblPseudoD15, lblPseudoD16, lblPseudoD17, lblPseudoD18, lblPseudoD19, lblPseudoD20, lblPseudoD21, lblPseudoD22, lblPseudoD23}
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is True only for an explicit Dispose call; from the finalizer it is False
            ' and managed components are left alone. The Nothing check covers a form whose
            ' designer created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so that the base form still releases its handle and child controls
            ' even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
