<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIcing
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIcing))
        Me.lblHex = New System.Windows.Forms.Label()
        Me.lblPytanie = New System.Windows.Forms.Label()
        Me.txtPytanie = New System.Windows.Forms.TextBox()
        Me.txtHex_Przed = New System.Windows.Forms.RichTextBox()
        Me.lblPrzed = New System.Windows.Forms.Label()
        Me.lblPo = New System.Windows.Forms.Label()
        Me.lblSkład = New System.Windows.Forms.Label()
        Me.lblGórne = New System.Windows.Forms.Label()
        Me.lblDolne = New System.Windows.Forms.Label()
        Me.fraHexPrzed = New System.Windows.Forms.GroupBox()
        Me.imgLinia1 = New System.Windows.Forms.PictureBox()
        Me.imgLinia2 = New System.Windows.Forms.PictureBox()
        Me.imgLinia3 = New System.Windows.Forms.PictureBox()
        Me.imgLinia4 = New System.Windows.Forms.PictureBox()
        Me.imgLinia5 = New System.Windows.Forms.PictureBox()
        Me.imgLinia6 = New System.Windows.Forms.PictureBox()
        Me.fraHexPo = New System.Windows.Forms.GroupBox()
        Me.imgLInia1P = New System.Windows.Forms.PictureBox()
        Me.imgLinia2P = New System.Windows.Forms.PictureBox()
        Me.imgLinia3P = New System.Windows.Forms.PictureBox()
        Me.imgLinia4P = New System.Windows.Forms.PictureBox()
        Me.imgLInia5P = New System.Windows.Forms.PictureBox()
        Me.imgLInia6P = New System.Windows.Forms.PictureBox()
        Me.fraTrigG = New System.Windows.Forms.GroupBox()
        Me.imgTrigG = New System.Windows.Forms.PictureBox()
        Me.fraTrigD = New System.Windows.Forms.GroupBox()
        Me.imgTrigD = New System.Windows.Forms.PictureBox()
        Me.fraTripG = New System.Windows.Forms.GroupBox()
        Me.imgTripG = New System.Windows.Forms.PictureBox()
        Me.fraTripD = New System.Windows.Forms.GroupBox()
        Me.imgTripD = New System.Windows.Forms.PictureBox()
        Me.lblHexapl = New System.Windows.Forms.Label()
        Me.lblHexpl = New System.Windows.Forms.Label()
        Me.lblZm = New System.Windows.Forms.Label()
        Me.lblHexP = New System.Windows.Forms.Label()
        Me.lblHexPpl = New System.Windows.Forms.Label()
        Me.txtHex_Po = New System.Windows.Forms.RichTextBox()
        Me.lblPodtytuł = New System.Windows.Forms.Label()
        Me.lblHexPrzed = New System.Windows.Forms.Label()
        Me.lblHexPo = New System.Windows.Forms.Label()
        Me.imgLinia1Po = New System.Windows.Forms.PictureBox()
        Me.imgLinia2Po = New System.Windows.Forms.PictureBox()
        Me.imgLinia3Po = New System.Windows.Forms.PictureBox()
        Me.imgLinia4Po = New System.Windows.Forms.PictureBox()
        Me.imgLinia5Po = New System.Windows.Forms.PictureBox()
        Me.imgLinia6Po = New System.Windows.Forms.PictureBox()
        Me.imgLinia1Przed = New System.Windows.Forms.PictureBox()
        Me.imgLinia2Przed = New System.Windows.Forms.PictureBox()
        Me.imgLinia3Przed = New System.Windows.Forms.PictureBox()
        Me.imgLinia4Przed = New System.Windows.Forms.PictureBox()
        Me.imgLinia5Przed = New System.Windows.Forms.PictureBox()
        Me.imgLinia6Przed = New System.Windows.Forms.PictureBox()
        Me.fraTrigGR = New System.Windows.Forms.GroupBox()
        Me.imgTrigGR = New System.Windows.Forms.PictureBox()
        Me.fraTripGR = New System.Windows.Forms.GroupBox()
        Me.imgTripGR = New System.Windows.Forms.PictureBox()
        Me.fraTrigDR = New System.Windows.Forms.GroupBox()
        Me.imgTrigDR = New System.Windows.Forms.PictureBox()
        Me.fraTripDR = New System.Windows.Forms.GroupBox()
        Me.imgTripDR = New System.Windows.Forms.PictureBox()
        Me.lblGórneRdz = New System.Windows.Forms.Label()
        Me.lblDolneRdz = New System.Windows.Forms.Label()
        Me.imgLin1 = New System.Windows.Forms.PictureBox()
        Me.imgLin2 = New System.Windows.Forms.PictureBox()
        Me.imgLin3 = New System.Windows.Forms.PictureBox()
        Me.imgLin4 = New System.Windows.Forms.PictureBox()
        Me.imgLin5 = New System.Windows.Forms.PictureBox()
        Me.imgLin6 = New System.Windows.Forms.PictureBox()
        Me.imgTG3 = New System.Windows.Forms.PictureBox()
        Me.imgTG2 = New System.Windows.Forms.PictureBox()
        Me.imgTG1 = New System.Windows.Forms.PictureBox()
        Me.imgTD1 = New System.Windows.Forms.PictureBox()
        Me.imgTD2 = New System.Windows.Forms.PictureBox()
        Me.imgTD3 = New System.Windows.Forms.PictureBox()
        Me.imgTGR1 = New System.Windows.Forms.PictureBox()
        Me.imgTGR2 = New System.Windows.Forms.PictureBox()
        Me.imgTGR3 = New System.Windows.Forms.PictureBox()
        Me.imgTDR1 = New System.Windows.Forms.PictureBox()
        Me.imgTDR2 = New System.Windows.Forms.PictureBox()
        Me.imgTDR3 = New System.Windows.Forms.PictureBox()
        Me.fraHexPrzed.SuspendLayout()
        CType(Me.imgLinia1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraHexPo.SuspendLayout()
        CType(Me.imgLInia1P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia2P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia3P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia4P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLInia5P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLInia6P, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTrigG.SuspendLayout()
        CType(Me.imgTrigG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTrigD.SuspendLayout()
        CType(Me.imgTrigD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTripG.SuspendLayout()
        CType(Me.imgTripG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTripD.SuspendLayout()
        CType(Me.imgTripD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia1Po, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia2Po, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia3Po, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia4Po, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia5Po, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia6Po, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia1Przed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia2Przed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia3Przed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia4Przed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia5Przed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia6Przed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTrigGR.SuspendLayout()
        CType(Me.imgTrigGR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTripGR.SuspendLayout()
        CType(Me.imgTripGR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTrigDR.SuspendLayout()
        CType(Me.imgTrigDR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTripDR.SuspendLayout()
        CType(Me.imgTripDR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLin1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLin2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLin3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLin4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLin5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLin6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTG3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTG2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTD1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTD2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTD3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTGR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTGR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTGR3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTDR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTDR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTDR3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblHex
        '
        Me.lblHex.AutoSize = True
        Me.lblHex.BackColor = System.Drawing.Color.Transparent
        Me.lblHex.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblHex.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHex.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHex.Location = New System.Drawing.Point(459, 103)
        Me.lblHex.Name = "lblHex"
        Me.lblHex.Size = New System.Drawing.Size(52, 24)
        Me.lblHex.TabIndex = 68
        Me.lblHex.Text = "Hex."
        '
        'lblPytanie
        '
        Me.lblPytanie.AutoSize = True
        Me.lblPytanie.BackColor = System.Drawing.Color.Transparent
        Me.lblPytanie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPytanie.ForeColor = System.Drawing.Color.Black
        Me.lblPytanie.Location = New System.Drawing.Point(27, 17)
        Me.lblPytanie.Name = "lblPytanie"
        Me.lblPytanie.Size = New System.Drawing.Size(119, 18)
        Me.lblPytanie.TabIndex = 76
        Me.lblPytanie.Text = "Zadane pytanie:"
        '
        'txtPytanie
        '
        Me.txtPytanie.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtPytanie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPytanie.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPytanie.Location = New System.Drawing.Point(28, 48)
        Me.txtPytanie.MaxLength = 64
        Me.txtPytanie.Name = "txtPytanie"
        Me.txtPytanie.Size = New System.Drawing.Size(398, 26)
        Me.txtPytanie.TabIndex = 77
        Me.txtPytanie.TabStop = False
        '
        'txtHex_Przed
        '
        Me.txtHex_Przed.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txtHex_Przed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHex_Przed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtHex_Przed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtHex_Przed.Location = New System.Drawing.Point(463, 173)
        Me.txtHex_Przed.Name = "txtHex_Przed"
        Me.txtHex_Przed.ReadOnly = True
        Me.txtHex_Przed.Size = New System.Drawing.Size(500, 146)
        Me.txtHex_Przed.TabIndex = 144
        Me.txtHex_Przed.Text = ""
        '
        'lblPrzed
        '
        Me.lblPrzed.AutoSize = True
        Me.lblPrzed.BackColor = System.Drawing.Color.Transparent
        Me.lblPrzed.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPrzed.ForeColor = System.Drawing.Color.Black
        Me.lblPrzed.Location = New System.Drawing.Point(39, 83)
        Me.lblPrzed.Name = "lblPrzed"
        Me.lblPrzed.Size = New System.Drawing.Size(152, 22)
        Me.lblPrzed.TabIndex = 151
        Me.lblPrzed.Text = "Przed przemianą"
        '
        'lblPo
        '
        Me.lblPo.AutoSize = True
        Me.lblPo.BackColor = System.Drawing.Color.Transparent
        Me.lblPo.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPo.ForeColor = System.Drawing.Color.Black
        Me.lblPo.Location = New System.Drawing.Point(267, 83)
        Me.lblPo.Name = "lblPo"
        Me.lblPo.Size = New System.Drawing.Size(131, 22)
        Me.lblPo.TabIndex = 152
        Me.lblPo.Text = "Po przemianie"
        '
        'lblSkład
        '
        Me.lblSkład.AutoSize = True
        Me.lblSkład.BackColor = System.Drawing.Color.Transparent
        Me.lblSkład.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSkład.ForeColor = System.Drawing.Color.Black
        Me.lblSkład.Location = New System.Drawing.Point(91, 277)
        Me.lblSkład.Name = "lblSkład"
        Me.lblSkład.Size = New System.Drawing.Size(261, 22)
        Me.lblSkład.TabIndex = 154
        Me.lblSkład.Text = "Trigramy tworzące heksagram"
        '
        'lblGórne
        '
        Me.lblGórne.AutoSize = True
        Me.lblGórne.BackColor = System.Drawing.Color.Transparent
        Me.lblGórne.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblGórne.ForeColor = System.Drawing.Color.Black
        Me.lblGórne.Location = New System.Drawing.Point(34, 331)
        Me.lblGórne.Name = "lblGórne"
        Me.lblGórne.Size = New System.Drawing.Size(59, 22)
        Me.lblGórne.TabIndex = 155
        Me.lblGórne.Text = "górne"
        Me.lblGórne.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDolne
        '
        Me.lblDolne.AutoSize = True
        Me.lblDolne.BackColor = System.Drawing.Color.Transparent
        Me.lblDolne.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDolne.ForeColor = System.Drawing.Color.Black
        Me.lblDolne.Location = New System.Drawing.Point(34, 401)
        Me.lblDolne.Name = "lblDolne"
        Me.lblDolne.Size = New System.Drawing.Size(57, 22)
        Me.lblDolne.TabIndex = 156
        Me.lblDolne.Text = "dolne"
        Me.lblDolne.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fraHexPrzed
        '
        Me.fraHexPrzed.BackColor = System.Drawing.Color.Transparent
        Me.fraHexPrzed.Controls.Add(Me.imgLinia1)
        Me.fraHexPrzed.Controls.Add(Me.imgLinia2)
        Me.fraHexPrzed.Controls.Add(Me.imgLinia3)
        Me.fraHexPrzed.Controls.Add(Me.imgLinia4)
        Me.fraHexPrzed.Controls.Add(Me.imgLinia5)
        Me.fraHexPrzed.Controls.Add(Me.imgLinia6)
        Me.fraHexPrzed.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraHexPrzed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fraHexPrzed.Location = New System.Drawing.Point(22, 110)
        Me.fraHexPrzed.Name = "fraHexPrzed"
        Me.fraHexPrzed.Size = New System.Drawing.Size(188, 155)
        Me.fraHexPrzed.TabIndex = 158
        Me.fraHexPrzed.TabStop = False
        Me.fraHexPrzed.Text = "Heksagram"
        '
        'imgLinia1
        '
        Me.imgLinia1.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia1.Location = New System.Drawing.Point(6, 130)
        Me.imgLinia1.Name = "imgLinia1"
        Me.imgLinia1.Size = New System.Drawing.Size(176, 21)
        Me.imgLinia1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia1.TabIndex = 182
        Me.imgLinia1.TabStop = False
        '
        'imgLinia2
        '
        Me.imgLinia2.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia2.Location = New System.Drawing.Point(6, 110)
        Me.imgLinia2.Name = "imgLinia2"
        Me.imgLinia2.Size = New System.Drawing.Size(176, 21)
        Me.imgLinia2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia2.TabIndex = 181
        Me.imgLinia2.TabStop = False
        '
        'imgLinia3
        '
        Me.imgLinia3.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia3.Location = New System.Drawing.Point(6, 90)
        Me.imgLinia3.Name = "imgLinia3"
        Me.imgLinia3.Size = New System.Drawing.Size(176, 21)
        Me.imgLinia3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia3.TabIndex = 180
        Me.imgLinia3.TabStop = False
        '
        'imgLinia4
        '
        Me.imgLinia4.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia4.Location = New System.Drawing.Point(6, 70)
        Me.imgLinia4.Name = "imgLinia4"
        Me.imgLinia4.Size = New System.Drawing.Size(176, 21)
        Me.imgLinia4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia4.TabIndex = 179
        Me.imgLinia4.TabStop = False
        '
        'imgLinia5
        '
        Me.imgLinia5.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia5.Location = New System.Drawing.Point(6, 50)
        Me.imgLinia5.Name = "imgLinia5"
        Me.imgLinia5.Size = New System.Drawing.Size(176, 21)
        Me.imgLinia5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia5.TabIndex = 178
        Me.imgLinia5.TabStop = False
        '
        'imgLinia6
        '
        Me.imgLinia6.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia6.Location = New System.Drawing.Point(6, 30)
        Me.imgLinia6.Name = "imgLinia6"
        Me.imgLinia6.Size = New System.Drawing.Size(176, 21)
        Me.imgLinia6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia6.TabIndex = 177
        Me.imgLinia6.TabStop = False
        '
        'fraHexPo
        '
        Me.fraHexPo.BackColor = System.Drawing.Color.Transparent
        Me.fraHexPo.Controls.Add(Me.imgLInia1P)
        Me.fraHexPo.Controls.Add(Me.imgLinia2P)
        Me.fraHexPo.Controls.Add(Me.imgLinia3P)
        Me.fraHexPo.Controls.Add(Me.imgLinia4P)
        Me.fraHexPo.Controls.Add(Me.imgLInia5P)
        Me.fraHexPo.Controls.Add(Me.imgLInia6P)
        Me.fraHexPo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraHexPo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fraHexPo.Location = New System.Drawing.Point(246, 110)
        Me.fraHexPo.Name = "fraHexPo"
        Me.fraHexPo.Size = New System.Drawing.Size(188, 155)
        Me.fraHexPo.TabIndex = 161
        Me.fraHexPo.TabStop = False
        Me.fraHexPo.Text = "Heksagram"
        '
        'imgLInia1P
        '
        Me.imgLInia1P.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLInia1P.Location = New System.Drawing.Point(6, 130)
        Me.imgLInia1P.Name = "imgLInia1P"
        Me.imgLInia1P.Size = New System.Drawing.Size(176, 21)
        Me.imgLInia1P.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLInia1P.TabIndex = 186
        Me.imgLInia1P.TabStop = False
        '
        'imgLinia2P
        '
        Me.imgLinia2P.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia2P.Location = New System.Drawing.Point(6, 110)
        Me.imgLinia2P.Name = "imgLinia2P"
        Me.imgLinia2P.Size = New System.Drawing.Size(176, 21)
        Me.imgLinia2P.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia2P.TabIndex = 185
        Me.imgLinia2P.TabStop = False
        '
        'imgLinia3P
        '
        Me.imgLinia3P.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia3P.Location = New System.Drawing.Point(6, 90)
        Me.imgLinia3P.Name = "imgLinia3P"
        Me.imgLinia3P.Size = New System.Drawing.Size(176, 21)
        Me.imgLinia3P.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia3P.TabIndex = 184
        Me.imgLinia3P.TabStop = False
        '
        'imgLinia4P
        '
        Me.imgLinia4P.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia4P.Location = New System.Drawing.Point(6, 70)
        Me.imgLinia4P.Name = "imgLinia4P"
        Me.imgLinia4P.Size = New System.Drawing.Size(176, 21)
        Me.imgLinia4P.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia4P.TabIndex = 183
        Me.imgLinia4P.TabStop = False
        '
        'imgLInia5P
        '
        Me.imgLInia5P.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLInia5P.Location = New System.Drawing.Point(6, 50)
        Me.imgLInia5P.Name = "imgLInia5P"
        Me.imgLInia5P.Size = New System.Drawing.Size(176, 21)
        Me.imgLInia5P.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLInia5P.TabIndex = 179
        Me.imgLInia5P.TabStop = False
        '
        'imgLInia6P
        '
        Me.imgLInia6P.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLInia6P.Location = New System.Drawing.Point(6, 30)
        Me.imgLInia6P.Name = "imgLInia6P"
        Me.imgLInia6P.Size = New System.Drawing.Size(176, 21)
        Me.imgLInia6P.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLInia6P.TabIndex = 178
        Me.imgLInia6P.TabStop = False
        '
        'fraTrigG
        '
        Me.fraTrigG.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.fraTrigG.Controls.Add(Me.imgTrigG)
        Me.fraTrigG.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraTrigG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fraTrigG.Location = New System.Drawing.Point(100, 300)
        Me.fraTrigG.Name = "fraTrigG"
        Me.fraTrigG.Size = New System.Drawing.Size(122, 70)
        Me.fraTrigG.TabIndex = 162
        Me.fraTrigG.TabStop = False
        Me.fraTrigG.Text = "Trigram"
        '
        'imgTrigG
        '
        Me.imgTrigG.Image = CType(resources.GetObject("imgTrigG.Image"), System.Drawing.Image)
        Me.imgTrigG.Location = New System.Drawing.Point(7, 22)
        Me.imgTrigG.Name = "imgTrigG"
        Me.imgTrigG.Size = New System.Drawing.Size(99, 43)
        Me.imgTrigG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTrigG.TabIndex = 149
        Me.imgTrigG.TabStop = False
        '
        'fraTrigD
        '
        Me.fraTrigD.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.fraTrigD.Controls.Add(Me.imgTrigD)
        Me.fraTrigD.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraTrigD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fraTrigD.Location = New System.Drawing.Point(100, 370)
        Me.fraTrigD.Name = "fraTrigD"
        Me.fraTrigD.Size = New System.Drawing.Size(122, 70)
        Me.fraTrigD.TabIndex = 163
        Me.fraTrigD.TabStop = False
        Me.fraTrigD.Text = "Trigram"
        '
        'imgTrigD
        '
        Me.imgTrigD.Image = CType(resources.GetObject("imgTrigD.Image"), System.Drawing.Image)
        Me.imgTrigD.Location = New System.Drawing.Point(7, 22)
        Me.imgTrigD.Name = "imgTrigD"
        Me.imgTrigD.Size = New System.Drawing.Size(99, 43)
        Me.imgTrigD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTrigD.TabIndex = 149
        Me.imgTrigD.TabStop = False
        '
        'fraTripG
        '
        Me.fraTripG.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.fraTripG.Controls.Add(Me.imgTripG)
        Me.fraTripG.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraTripG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fraTripG.Location = New System.Drawing.Point(246, 300)
        Me.fraTripG.Name = "fraTripG"
        Me.fraTripG.Size = New System.Drawing.Size(122, 70)
        Me.fraTripG.TabIndex = 164
        Me.fraTripG.TabStop = False
        Me.fraTripG.Text = "Trigram"
        '
        'imgTripG
        '
        Me.imgTripG.Image = CType(resources.GetObject("imgTripG.Image"), System.Drawing.Image)
        Me.imgTripG.Location = New System.Drawing.Point(7, 22)
        Me.imgTripG.Name = "imgTripG"
        Me.imgTripG.Size = New System.Drawing.Size(99, 43)
        Me.imgTripG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTripG.TabIndex = 149
        Me.imgTripG.TabStop = False
        '
        'fraTripD
        '
        Me.fraTripD.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.fraTripD.Controls.Add(Me.imgTripD)
        Me.fraTripD.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraTripD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fraTripD.Location = New System.Drawing.Point(246, 370)
        Me.fraTripD.Name = "fraTripD"
        Me.fraTripD.Size = New System.Drawing.Size(122, 70)
        Me.fraTripD.TabIndex = 165
        Me.fraTripD.TabStop = False
        Me.fraTripD.Text = "Trigram"
        '
        'imgTripD
        '
        Me.imgTripD.Image = CType(resources.GetObject("imgTripD.Image"), System.Drawing.Image)
        Me.imgTripD.Location = New System.Drawing.Point(7, 22)
        Me.imgTripD.Name = "imgTripD"
        Me.imgTripD.Size = New System.Drawing.Size(99, 43)
        Me.imgTripD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTripD.TabIndex = 149
        Me.imgTripD.TabStop = False
        '
        'lblHexapl
        '
        Me.lblHexapl.AutoSize = True
        Me.lblHexapl.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblHexapl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHexapl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHexapl.Location = New System.Drawing.Point(395, 271)
        Me.lblHexapl.Name = "lblHexapl"
        Me.lblHexapl.Size = New System.Drawing.Size(0, 26)
        Me.lblHexapl.TabIndex = 166
        '
        'lblHexpl
        '
        Me.lblHexpl.AutoSize = True
        Me.lblHexpl.BackColor = System.Drawing.Color.Transparent
        Me.lblHexpl.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblHexpl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHexpl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHexpl.Location = New System.Drawing.Point(459, 127)
        Me.lblHexpl.Name = "lblHexpl"
        Me.lblHexpl.Size = New System.Drawing.Size(73, 24)
        Me.lblHexpl.TabIndex = 167
        Me.lblHexpl.Text = "Hex_pl"
        '
        'lblZm
        '
        Me.lblZm.AutoSize = True
        Me.lblZm.BackColor = System.Drawing.Color.Transparent
        Me.lblZm.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblZm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblZm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZm.Location = New System.Drawing.Point(459, 151)
        Me.lblZm.Name = "lblZm"
        Me.lblZm.Size = New System.Drawing.Size(39, 18)
        Me.lblZm.TabIndex = 168
        Me.lblZm.Text = "l.zm."
        '
        'lblHexP
        '
        Me.lblHexP.AutoSize = True
        Me.lblHexP.BackColor = System.Drawing.Color.Transparent
        Me.lblHexP.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblHexP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHexP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHexP.Location = New System.Drawing.Point(459, 340)
        Me.lblHexP.Name = "lblHexP"
        Me.lblHexP.Size = New System.Drawing.Size(115, 24)
        Me.lblHexP.TabIndex = 172
        Me.lblHexP.Text = "Heksagram"
        '
        'lblHexPpl
        '
        Me.lblHexPpl.AutoSize = True
        Me.lblHexPpl.BackColor = System.Drawing.Color.Transparent
        Me.lblHexPpl.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblHexPpl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHexPpl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHexPpl.Location = New System.Drawing.Point(459, 364)
        Me.lblHexPpl.Name = "lblHexPpl"
        Me.lblHexPpl.Size = New System.Drawing.Size(73, 24)
        Me.lblHexPpl.TabIndex = 173
        Me.lblHexPpl.Text = "Hex_pl"
        '
        'txtHex_Po
        '
        Me.txtHex_Po.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txtHex_Po.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHex_Po.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtHex_Po.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtHex_Po.Location = New System.Drawing.Point(463, 390)
        Me.txtHex_Po.Name = "txtHex_Po"
        Me.txtHex_Po.ReadOnly = True
        Me.txtHex_Po.Size = New System.Drawing.Size(500, 146)
        Me.txtHex_Po.TabIndex = 174
        Me.txtHex_Po.Text = ""
        '
        'lblPodtytuł
        '
        Me.lblPodtytuł.BackColor = System.Drawing.Color.Transparent
        Me.lblPodtytuł.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodtytuł.ForeColor = System.Drawing.Color.Black
        Me.lblPodtytuł.Location = New System.Drawing.Point(321, 10)
        Me.lblPodtytuł.Name = "lblPodtytuł"
        Me.lblPodtytuł.Size = New System.Drawing.Size(337, 29)
        Me.lblPodtytuł.TabIndex = 188
        Me.lblPodtytuł.Text = "ANALIZA DYWINACJI"
        Me.lblPodtytuł.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHexPrzed
        '
        Me.lblHexPrzed.AutoSize = True
        Me.lblHexPrzed.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.lblHexPrzed.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblHexPrzed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHexPrzed.Location = New System.Drawing.Point(759, 99)
        Me.lblHexPrzed.Name = "lblHexPrzed"
        Me.lblHexPrzed.Size = New System.Drawing.Size(39, 23)
        Me.lblHexPrzed.TabIndex = 209
        Me.lblHexPrzed.Text = "Hex"
        '
        'lblHexPo
        '
        Me.lblHexPo.AutoSize = True
        Me.lblHexPo.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.lblHexPo.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblHexPo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHexPo.Location = New System.Drawing.Point(881, 99)
        Me.lblHexPo.Name = "lblHexPo"
        Me.lblHexPo.Size = New System.Drawing.Size(39, 23)
        Me.lblHexPo.TabIndex = 210
        Me.lblHexPo.Text = "Hex"
        '
        'imgLinia1Po
        '
        Me.imgLinia1Po.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia1Po.Location = New System.Drawing.Point(865, 84)
        Me.imgLinia1Po.Name = "imgLinia1Po"
        Me.imgLinia1Po.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia1Po.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia1Po.TabIndex = 187
        Me.imgLinia1Po.TabStop = False
        '
        'imgLinia2Po
        '
        Me.imgLinia2Po.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia2Po.Location = New System.Drawing.Point(865, 72)
        Me.imgLinia2Po.Name = "imgLinia2Po"
        Me.imgLinia2Po.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia2Po.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia2Po.TabIndex = 186
        Me.imgLinia2Po.TabStop = False
        '
        'imgLinia3Po
        '
        Me.imgLinia3Po.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia3Po.Location = New System.Drawing.Point(865, 60)
        Me.imgLinia3Po.Name = "imgLinia3Po"
        Me.imgLinia3Po.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia3Po.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia3Po.TabIndex = 185
        Me.imgLinia3Po.TabStop = False
        '
        'imgLinia4Po
        '
        Me.imgLinia4Po.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia4Po.Location = New System.Drawing.Point(865, 48)
        Me.imgLinia4Po.Name = "imgLinia4Po"
        Me.imgLinia4Po.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia4Po.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia4Po.TabIndex = 184
        Me.imgLinia4Po.TabStop = False
        '
        'imgLinia5Po
        '
        Me.imgLinia5Po.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia5Po.Location = New System.Drawing.Point(865, 36)
        Me.imgLinia5Po.Name = "imgLinia5Po"
        Me.imgLinia5Po.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia5Po.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia5Po.TabIndex = 183
        Me.imgLinia5Po.TabStop = False
        '
        'imgLinia6Po
        '
        Me.imgLinia6Po.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia6Po.Location = New System.Drawing.Point(865, 24)
        Me.imgLinia6Po.Name = "imgLinia6Po"
        Me.imgLinia6Po.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia6Po.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia6Po.TabIndex = 182
        Me.imgLinia6Po.TabStop = False
        '
        'imgLinia1Przed
        '
        Me.imgLinia1Przed.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia1Przed.Location = New System.Drawing.Point(743, 84)
        Me.imgLinia1Przed.Name = "imgLinia1Przed"
        Me.imgLinia1Przed.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia1Przed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia1Przed.TabIndex = 181
        Me.imgLinia1Przed.TabStop = False
        '
        'imgLinia2Przed
        '
        Me.imgLinia2Przed.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia2Przed.Location = New System.Drawing.Point(743, 72)
        Me.imgLinia2Przed.Name = "imgLinia2Przed"
        Me.imgLinia2Przed.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia2Przed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia2Przed.TabIndex = 180
        Me.imgLinia2Przed.TabStop = False
        '
        'imgLinia3Przed
        '
        Me.imgLinia3Przed.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia3Przed.Location = New System.Drawing.Point(743, 60)
        Me.imgLinia3Przed.Name = "imgLinia3Przed"
        Me.imgLinia3Przed.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia3Przed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia3Przed.TabIndex = 179
        Me.imgLinia3Przed.TabStop = False
        '
        'imgLinia4Przed
        '
        Me.imgLinia4Przed.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia4Przed.Location = New System.Drawing.Point(743, 48)
        Me.imgLinia4Przed.Name = "imgLinia4Przed"
        Me.imgLinia4Przed.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia4Przed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia4Przed.TabIndex = 178
        Me.imgLinia4Przed.TabStop = False
        '
        'imgLinia5Przed
        '
        Me.imgLinia5Przed.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia5Przed.Location = New System.Drawing.Point(743, 36)
        Me.imgLinia5Przed.Name = "imgLinia5Przed"
        Me.imgLinia5Przed.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia5Przed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia5Przed.TabIndex = 177
        Me.imgLinia5Przed.TabStop = False
        '
        'imgLinia6Przed
        '
        Me.imgLinia6Przed.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia6Przed.Location = New System.Drawing.Point(743, 24)
        Me.imgLinia6Przed.Name = "imgLinia6Przed"
        Me.imgLinia6Przed.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia6Przed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia6Przed.TabIndex = 176
        Me.imgLinia6Przed.TabStop = False
        '
        'fraTrigGR
        '
        Me.fraTrigGR.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.fraTrigGR.Controls.Add(Me.imgTrigGR)
        Me.fraTrigGR.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraTrigGR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fraTrigGR.Location = New System.Drawing.Point(100, 440)
        Me.fraTrigGR.Name = "fraTrigGR"
        Me.fraTrigGR.Size = New System.Drawing.Size(122, 70)
        Me.fraTrigGR.TabIndex = 211
        Me.fraTrigGR.TabStop = False
        Me.fraTrigGR.Text = "Trigram"
        '
        'imgTrigGR
        '
        Me.imgTrigGR.Image = CType(resources.GetObject("imgTrigGR.Image"), System.Drawing.Image)
        Me.imgTrigGR.Location = New System.Drawing.Point(7, 22)
        Me.imgTrigGR.Name = "imgTrigGR"
        Me.imgTrigGR.Size = New System.Drawing.Size(99, 43)
        Me.imgTrigGR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTrigGR.TabIndex = 149
        Me.imgTrigGR.TabStop = False
        '
        'fraTripGR
        '
        Me.fraTripGR.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.fraTripGR.Controls.Add(Me.imgTripGR)
        Me.fraTripGR.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraTripGR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fraTripGR.Location = New System.Drawing.Point(246, 440)
        Me.fraTripGR.Name = "fraTripGR"
        Me.fraTripGR.Size = New System.Drawing.Size(122, 70)
        Me.fraTripGR.TabIndex = 212
        Me.fraTripGR.TabStop = False
        Me.fraTripGR.Text = "Trigram"
        '
        'imgTripGR
        '
        Me.imgTripGR.Image = CType(resources.GetObject("imgTripGR.Image"), System.Drawing.Image)
        Me.imgTripGR.Location = New System.Drawing.Point(7, 22)
        Me.imgTripGR.Name = "imgTripGR"
        Me.imgTripGR.Size = New System.Drawing.Size(99, 43)
        Me.imgTripGR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTripGR.TabIndex = 149
        Me.imgTripGR.TabStop = False
        '
        'fraTrigDR
        '
        Me.fraTrigDR.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.fraTrigDR.Controls.Add(Me.imgTrigDR)
        Me.fraTrigDR.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraTrigDR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fraTrigDR.Location = New System.Drawing.Point(100, 510)
        Me.fraTrigDR.Name = "fraTrigDR"
        Me.fraTrigDR.Size = New System.Drawing.Size(122, 70)
        Me.fraTrigDR.TabIndex = 213
        Me.fraTrigDR.TabStop = False
        Me.fraTrigDR.Text = "Trigram"
        '
        'imgTrigDR
        '
        Me.imgTrigDR.Image = CType(resources.GetObject("imgTrigDR.Image"), System.Drawing.Image)
        Me.imgTrigDR.Location = New System.Drawing.Point(7, 22)
        Me.imgTrigDR.Name = "imgTrigDR"
        Me.imgTrigDR.Size = New System.Drawing.Size(99, 43)
        Me.imgTrigDR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTrigDR.TabIndex = 149
        Me.imgTrigDR.TabStop = False
        '
        'fraTripDR
        '
        Me.fraTripDR.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.fraTripDR.Controls.Add(Me.imgTripDR)
        Me.fraTripDR.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraTripDR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fraTripDR.Location = New System.Drawing.Point(246, 510)
        Me.fraTripDR.Name = "fraTripDR"
        Me.fraTripDR.Size = New System.Drawing.Size(122, 70)
        Me.fraTripDR.TabIndex = 214
        Me.fraTripDR.TabStop = False
        Me.fraTripDR.Text = "Trigram"
        '
        'imgTripDR
        '
        Me.imgTripDR.Image = CType(resources.GetObject("imgTripDR.Image"), System.Drawing.Image)
        Me.imgTripDR.Location = New System.Drawing.Point(7, 22)
        Me.imgTripDR.Name = "imgTripDR"
        Me.imgTripDR.Size = New System.Drawing.Size(99, 43)
        Me.imgTripDR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTripDR.TabIndex = 149
        Me.imgTripDR.TabStop = False
        '
        'lblGórneRdz
        '
        Me.lblGórneRdz.BackColor = System.Drawing.Color.Transparent
        Me.lblGórneRdz.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblGórneRdz.ForeColor = System.Drawing.Color.Black
        Me.lblGórneRdz.Location = New System.Drawing.Point(16, 458)
        Me.lblGórneRdz.Name = "lblGórneRdz"
        Me.lblGórneRdz.Size = New System.Drawing.Size(85, 46)
        Me.lblGórneRdz.TabIndex = 215
        Me.lblGórneRdz.Text = "górne rdzenne"
        Me.lblGórneRdz.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDolneRdz
        '
        Me.lblDolneRdz.BackColor = System.Drawing.Color.Transparent
        Me.lblDolneRdz.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDolneRdz.ForeColor = System.Drawing.Color.Black
        Me.lblDolneRdz.Location = New System.Drawing.Point(16, 528)
        Me.lblDolneRdz.Name = "lblDolneRdz"
        Me.lblDolneRdz.Size = New System.Drawing.Size(85, 46)
        Me.lblDolneRdz.TabIndex = 217
        Me.lblDolneRdz.Text = "dolne rdzenne"
        Me.lblDolneRdz.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgLin1
        '
        Me.imgLin1.Image = CType(resources.GetObject("imgLin1.Image"), System.Drawing.Image)
        Me.imgLin1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.imgLin1.Location = New System.Drawing.Point(210, 240)
        Me.imgLin1.Name = "imgLin1"
        Me.imgLin1.Size = New System.Drawing.Size(35, 20)
        Me.imgLin1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgLin1.TabIndex = 224
        Me.imgLin1.TabStop = False
        Me.imgLin1.Visible = False
        '
        'imgLin2
        '
        Me.imgLin2.Image = CType(resources.GetObject("imgLin2.Image"), System.Drawing.Image)
        Me.imgLin2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.imgLin2.Location = New System.Drawing.Point(210, 220)
        Me.imgLin2.Name = "imgLin2"
        Me.imgLin2.Size = New System.Drawing.Size(35, 20)
        Me.imgLin2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgLin2.TabIndex = 223
        Me.imgLin2.TabStop = False
        Me.imgLin2.Visible = False
        '
        'imgLin3
        '
        Me.imgLin3.Image = CType(resources.GetObject("imgLin3.Image"), System.Drawing.Image)
        Me.imgLin3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.imgLin3.Location = New System.Drawing.Point(210, 200)
        Me.imgLin3.Name = "imgLin3"
        Me.imgLin3.Size = New System.Drawing.Size(35, 20)
        Me.imgLin3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgLin3.TabIndex = 222
        Me.imgLin3.TabStop = False
        Me.imgLin3.Visible = False
        '
        'imgLin4
        '
        Me.imgLin4.Image = CType(resources.GetObject("imgLin4.Image"), System.Drawing.Image)
        Me.imgLin4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.imgLin4.Location = New System.Drawing.Point(210, 180)
        Me.imgLin4.Name = "imgLin4"
        Me.imgLin4.Size = New System.Drawing.Size(35, 20)
        Me.imgLin4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgLin4.TabIndex = 221
        Me.imgLin4.TabStop = False
        Me.imgLin4.Visible = False
        '
        'imgLin5
        '
        Me.imgLin5.Image = CType(resources.GetObject("imgLin5.Image"), System.Drawing.Image)
        Me.imgLin5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.imgLin5.Location = New System.Drawing.Point(210, 160)
        Me.imgLin5.Name = "imgLin5"
        Me.imgLin5.Size = New System.Drawing.Size(35, 20)
        Me.imgLin5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgLin5.TabIndex = 220
        Me.imgLin5.TabStop = False
        Me.imgLin5.Visible = False
        '
        'imgLin6
        '
        Me.imgLin6.Image = CType(resources.GetObject("imgLin6.Image"), System.Drawing.Image)
        Me.imgLin6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.imgLin6.Location = New System.Drawing.Point(210, 140)
        Me.imgLin6.Name = "imgLin6"
        Me.imgLin6.Size = New System.Drawing.Size(35, 20)
        Me.imgLin6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgLin6.TabIndex = 219
        Me.imgLin6.TabStop = False
        Me.imgLin6.Visible = False
        '
        'imgTG3
        '
        Me.imgTG3.Image = CType(resources.GetObject("imgTG3.Image"), System.Drawing.Image)
        Me.imgTG3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.imgTG3.Location = New System.Drawing.Point(212, 325)
        Me.imgTG3.Name = "imgTG3"
        Me.imgTG3.Size = New System.Drawing.Size(35, 12)
        Me.imgTG3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTG3.TabIndex = 225
        Me.imgTG3.TabStop = False
        Me.imgTG3.Visible = False
        '
        'imgTG2
        '
        Me.imgTG2.Image = CType(resources.GetObject("imgTG2.Image"), System.Drawing.Image)
        Me.imgTG2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.imgTG2.Location = New System.Drawing.Point(212, 337)
        Me.imgTG2.Name = "imgTG2"
        Me.imgTG2.Size = New System.Drawing.Size(35, 12)
        Me.imgTG2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTG2.TabIndex = 226
        Me.imgTG2.TabStop = False
        Me.imgTG2.Visible = False
        '
        'imgTG1
        '
        Me.imgTG1.Image = CType(resources.GetObject("imgTG1.Image"), System.Drawing.Image)
        Me.imgTG1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.imgTG1.Location = New System.Drawing.Point(212, 349)
        Me.imgTG1.Name = "imgTG1"
        Me.imgTG1.Size = New System.Drawing.Size(35, 12)
        Me.imgTG1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTG1.TabIndex = 227
        Me.imgTG1.TabStop = False
        Me.imgTG1.Visible = False
        '
        'imgTD1
        '
        Me.imgTD1.Image = CType(resources.GetObject("imgTD1.Image"), System.Drawing.Image)
        Me.imgTD1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.imgTD1.Location = New System.Drawing.Point(212, 419)
        Me.imgTD1.Name = "imgTD1"
        Me.imgTD1.Size = New System.Drawing.Size(35, 12)
        Me.imgTD1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTD1.TabIndex = 230
        Me.imgTD1.TabStop = False
        Me.imgTD1.Visible = False
        '
        'imgTD2
        '
        Me.imgTD2.Image = CType(resources.GetObject("imgTD2.Image"), System.Drawing.Image)
        Me.imgTD2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.imgTD2.Location = New System.Drawing.Point(212, 407)
        Me.imgTD2.Name = "imgTD2"
        Me.imgTD2.Size = New System.Drawing.Size(35, 12)
        Me.imgTD2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTD2.TabIndex = 229
        Me.imgTD2.TabStop = False
        Me.imgTD2.Visible = False
        '
        'imgTD3
        '
        Me.imgTD3.Image = CType(resources.GetObject("imgTD3.Image"), System.Drawing.Image)
        Me.imgTD3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.imgTD3.Location = New System.Drawing.Point(212, 395)
        Me.imgTD3.Name = "imgTD3"
        Me.imgTD3.Size = New System.Drawing.Size(35, 12)
        Me.imgTD3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTD3.TabIndex = 228
        Me.imgTD3.TabStop = False
        Me.imgTD3.Visible = False
        '
        'imgTGR1
        '
        Me.imgTGR1.Image = CType(resources.GetObject("imgTGR1.Image"), System.Drawing.Image)
        Me.imgTGR1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.imgTGR1.Location = New System.Drawing.Point(212, 489)
        Me.imgTGR1.Name = "imgTGR1"
        Me.imgTGR1.Size = New System.Drawing.Size(35, 12)
        Me.imgTGR1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTGR1.TabIndex = 233
        Me.imgTGR1.TabStop = False
        Me.imgTGR1.Visible = False
        '
        'imgTGR2
        '
        Me.imgTGR2.Image = CType(resources.GetObject("imgTGR2.Image"), System.Drawing.Image)
        Me.imgTGR2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.imgTGR2.Location = New System.Drawing.Point(212, 477)
        Me.imgTGR2.Name = "imgTGR2"
        Me.imgTGR2.Size = New System.Drawing.Size(35, 12)
        Me.imgTGR2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTGR2.TabIndex = 232
        Me.imgTGR2.TabStop = False
        Me.imgTGR2.Visible = False
        '
        'imgTGR3
        '
        Me.imgTGR3.Image = CType(resources.GetObject("imgTGR3.Image"), System.Drawing.Image)
        Me.imgTGR3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.imgTGR3.Location = New System.Drawing.Point(212, 465)
        Me.imgTGR3.Name = "imgTGR3"
        Me.imgTGR3.Size = New System.Drawing.Size(35, 12)
        Me.imgTGR3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTGR3.TabIndex = 231
        Me.imgTGR3.TabStop = False
        Me.imgTGR3.Visible = False
        '
        'imgTDR1
        '
        Me.imgTDR1.Image = CType(resources.GetObject("imgTDR1.Image"), System.Drawing.Image)
        Me.imgTDR1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.imgTDR1.Location = New System.Drawing.Point(212, 559)
        Me.imgTDR1.Name = "imgTDR1"
        Me.imgTDR1.Size = New System.Drawing.Size(35, 12)
        Me.imgTDR1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTDR1.TabIndex = 236
        Me.imgTDR1.TabStop = False
        Me.imgTDR1.Visible = False
        '
        'imgTDR2
        '
        Me.imgTDR2.Image = CType(resources.GetObject("imgTDR2.Image"), System.Drawing.Image)
        Me.imgTDR2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.imgTDR2.Location = New System.Drawing.Point(212, 547)
        Me.imgTDR2.Name = "imgTDR2"
        Me.imgTDR2.Size = New System.Drawing.Size(35, 12)
        Me.imgTDR2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTDR2.TabIndex = 235
        Me.imgTDR2.TabStop = False
        Me.imgTDR2.Visible = False
        '
        'imgTDR3
        '
        Me.imgTDR3.Image = CType(resources.GetObject("imgTDR3.Image"), System.Drawing.Image)
        Me.imgTDR3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.imgTDR3.Location = New System.Drawing.Point(212, 535)
        Me.imgTDR3.Name = "imgTDR3"
        Me.imgTDR3.Size = New System.Drawing.Size(35, 12)
        Me.imgTDR3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTDR3.TabIndex = 234
        Me.imgTDR3.TabStop = False
        Me.imgTDR3.Visible = False
        '
        'frmIcing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(990, 609)
        Me.Controls.Add(Me.imgTDR1)
        Me.Controls.Add(Me.imgTDR2)
        Me.Controls.Add(Me.imgTDR3)
        Me.Controls.Add(Me.imgTGR1)
        Me.Controls.Add(Me.imgTGR2)
        Me.Controls.Add(Me.imgTGR3)
        Me.Controls.Add(Me.imgTD1)
        Me.Controls.Add(Me.imgTD2)
        Me.Controls.Add(Me.imgTD3)
        Me.Controls.Add(Me.imgTG1)
        Me.Controls.Add(Me.imgTG2)
        Me.Controls.Add(Me.imgTG3)
        Me.Controls.Add(Me.imgLin1)
        Me.Controls.Add(Me.imgLin2)
        Me.Controls.Add(Me.imgLin3)
        Me.Controls.Add(Me.imgLin4)
        Me.Controls.Add(Me.imgLin5)
        Me.Controls.Add(Me.imgLin6)
        Me.Controls.Add(Me.lblDolneRdz)
        Me.Controls.Add(Me.fraTripD)
        Me.Controls.Add(Me.fraTrigD)
        Me.Controls.Add(Me.lblGórneRdz)
        Me.Controls.Add(Me.fraTripDR)
        Me.Controls.Add(Me.fraTrigDR)
        Me.Controls.Add(Me.lblSkład)
        Me.Controls.Add(Me.fraTripGR)
        Me.Controls.Add(Me.lblHexPo)
        Me.Controls.Add(Me.lblHexPrzed)
        Me.Controls.Add(Me.lblPodtytuł)
        Me.Controls.Add(Me.imgLinia1Po)
        Me.Controls.Add(Me.imgLinia2Po)
        Me.Controls.Add(Me.imgLinia3Po)
        Me.Controls.Add(Me.imgLinia4Po)
        Me.Controls.Add(Me.imgLinia5Po)
        Me.Controls.Add(Me.imgLinia6Po)
        Me.Controls.Add(Me.imgLinia1Przed)
        Me.Controls.Add(Me.imgLinia2Przed)
        Me.Controls.Add(Me.imgLinia3Przed)
        Me.Controls.Add(Me.imgLinia4Przed)
        Me.Controls.Add(Me.imgLinia5Przed)
        Me.Controls.Add(Me.imgLinia6Przed)
        Me.Controls.Add(Me.txtHex_Po)
        Me.Controls.Add(Me.lblHexPpl)
        Me.Controls.Add(Me.lblHexP)
        Me.Controls.Add(Me.lblZm)
        Me.Controls.Add(Me.lblHexpl)
        Me.Controls.Add(Me.lblHexapl)
        Me.Controls.Add(Me.fraTripG)
        Me.Controls.Add(Me.fraTrigG)
        Me.Controls.Add(Me.fraHexPo)
        Me.Controls.Add(Me.fraHexPrzed)
        Me.Controls.Add(Me.lblDolne)
        Me.Controls.Add(Me.lblGórne)
        Me.Controls.Add(Me.lblPo)
        Me.Controls.Add(Me.lblPrzed)
        Me.Controls.Add(Me.txtHex_Przed)
        Me.Controls.Add(Me.txtPytanie)
        Me.Controls.Add(Me.lblPytanie)
        Me.Controls.Add(Me.lblHex)
        Me.Controls.Add(Me.fraTrigGR)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmIcing"
        Me.Text = "Icing"
        Me.fraHexPrzed.ResumeLayout(false)
        CType(Me.imgLinia1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLinia2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLinia3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLinia4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLinia5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLinia6,System.ComponentModel.ISupportInitialize).EndInit
        Me.fraHexPo.ResumeLayout(false)
        CType(Me.imgLInia1P,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLinia2P,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLinia3P,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLinia4P,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLInia5P,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLInia6P,System.ComponentModel.ISupportInitialize).EndInit
        Me.fraTrigG.ResumeLayout(false)
        CType(Me.imgTrigG,System.ComponentModel.ISupportInitialize).EndInit
        Me.fraTrigD.ResumeLayout(false)
        CType(Me.imgTrigD,System.ComponentModel.ISupportInitialize).EndInit
        Me.fraTripG.ResumeLayout(false)
        CType(Me.imgTripG,System.ComponentModel.ISupportInitialize).EndInit
        Me.fraTripD.ResumeLayout(false)
        CType(Me.imgTripD,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLinia1Po,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLinia2Po,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLinia3Po,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLinia4Po,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLinia5Po,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLinia6Po,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLinia1Przed,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLinia2Przed,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLinia3Przed,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLinia4Przed,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLinia5Przed,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLinia6Przed,System.ComponentModel.ISupportInitialize).EndInit
        Me.fraTrigGR.ResumeLayout(false)
        CType(Me.imgTrigGR,System.ComponentModel.ISupportInitialize).EndInit
        Me.fraTripGR.ResumeLayout(false)
        CType(Me.imgTripGR,System.ComponentModel.ISupportInitialize).EndInit
        Me.fraTrigDR.ResumeLayout(false)
        CType(Me.imgTrigDR,System.ComponentModel.ISupportInitialize).EndInit
        Me.fraTripDR.ResumeLayout(false)
        CType(Me.imgTripDR,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLin1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLin2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLin3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLin4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLin5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgLin6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgTG3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgTG2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgTG1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgTD1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgTD2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgTD3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgTGR1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgTGR2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgTGR3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgTDR1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgTDR2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.imgTDR3,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

    Friend WithEvents lblHex As System.Windows.Forms.Label
    Friend WithEvents lblPytanie As System.Windows.Forms.Label
    Friend WithEvents txtPytanie As System.Windows.Forms.TextBox
    Friend WithEvents txtHex_Przed As System.Windows.Forms.RichTextBox
    Friend WithEvents imgTrigG As System.Windows.Forms.PictureBox
    Friend WithEvents lblPrzed As System.Windows.Forms.Label
    Friend WithEvents lblPo As System.Windows.Forms.Label
    Friend WithEvents lblSkład As System.Windows.Forms.Label
    Friend WithEvents lblGórne As System.Windows.Forms.Label
    Friend WithEvents lblDolne As System.Windows.Forms.Label
    Friend WithEvents fraHexPrzed As System.Windows.Forms.GroupBox
    Friend WithEvents fraHexPo As System.Windows.Forms.GroupBox
    Friend WithEvents fraTrigG As System.Windows.Forms.GroupBox
    Friend WithEvents fraTrigD As System.Windows.Forms.GroupBox
    Friend WithEvents imgTrigD As System.Windows.Forms.PictureBox
    Friend WithEvents fraTripG As System.Windows.Forms.GroupBox
    Friend WithEvents imgTripG As System.Windows.Forms.PictureBox
    Friend WithEvents fraTripD As System.Windows.Forms.GroupBox
    Friend WithEvents imgTripD As System.Windows.Forms.PictureBox
    Friend WithEvents lblHexapl As System.Windows.Forms.Label
    Friend WithEvents lblHexpl As System.Windows.Forms.Label
    Friend WithEvents lblZm As System.Windows.Forms.Label
    Friend WithEvents lblHexP As System.Windows.Forms.Label
    Friend WithEvents lblHexPpl As System.Windows.Forms.Label
    Friend WithEvents txtHex_Po As System.Windows.Forms.RichTextBox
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
    Friend WithEvents lblPodtytuł As System.Windows.Forms.Label
    Friend WithEvents lblHexPrzed As System.Windows.Forms.Label
    Friend WithEvents lblHexPo As System.Windows.Forms.Label
    Friend WithEvents fraTrigGR As System.Windows.Forms.GroupBox
    Friend WithEvents imgTrigGR As System.Windows.Forms.PictureBox
    Friend WithEvents fraTripGR As System.Windows.Forms.GroupBox
    Friend WithEvents imgTripGR As System.Windows.Forms.PictureBox
    Friend WithEvents fraTrigDR As System.Windows.Forms.GroupBox
    Friend WithEvents imgTrigDR As System.Windows.Forms.PictureBox
    Friend WithEvents fraTripDR As System.Windows.Forms.GroupBox
    Friend WithEvents imgTripDR As System.Windows.Forms.PictureBox
    Friend WithEvents lblGórneRdz As System.Windows.Forms.Label
    Friend WithEvents lblDolneRdz As System.Windows.Forms.Label
    Friend WithEvents imgLin1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLin2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLin3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLin4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLin5 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLin6 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTG3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTG2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTG1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTD1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTD2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTD3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTGR1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTGR2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTGR3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTDR1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTDR2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTDR3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia5 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia6 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLInia1P As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia2P As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia3P As System.Windows.Forms.PictureBox
    Friend WithEvents imgLinia4P As System.Windows.Forms.PictureBox
    Friend WithEvents imgLInia5P As System.Windows.Forms.PictureBox
    Friend WithEvents imgLInia6P As System.Windows.Forms.PictureBox
End Class
