Partial Class frmPodpis
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPodpis))
        Me.fraPodpis = New System.Windows.Forms.GroupBox()
        Me.cmdAkceptuj = New System.Windows.Forms.Button()
        Me.lblPrzeznaczenie = New System.Windows.Forms.Label()
        Me.lblPodpisC9 = New System.Windows.Forms.Label()
        Me.lblData = New System.Windows.Forms.Label()
        Me.Data = New System.Windows.Forms.DateTimePicker()
        Me.lblPodpisA9 = New System.Windows.Forms.Label()
        Me.lblPodpisB9 = New System.Windows.Forms.Label()
        Me.cmdAkceptuj1 = New System.Windows.Forms.Button()
        Me.cmdAnuluj1 = New System.Windows.Forms.Button()
        Me.cmdZeruj = New System.Windows.Forms.Button()
        Me.lblJakość = New System.Windows.Forms.Label()
        Me.txtJakość = New System.Windows.Forms.Label()
        Me.txtPrzyszłość = New System.Windows.Forms.Label()
        Me.txtObecnyPodpis = New System.Windows.Forms.Label()
        Me.txtDrogaŻycia = New System.Windows.Forms.Label()
        Me.lblPodpisE5 = New System.Windows.Forms.Label()
        Me.lblPodpisD5 = New System.Windows.Forms.Label()
        Me.lblPodpisC5 = New System.Windows.Forms.Label()
        Me.lblPodpisB5 = New System.Windows.Forms.Label()
        Me.lblPodpisD8 = New System.Windows.Forms.Label()
        Me.lblPodpisC8 = New System.Windows.Forms.Label()
        Me.lblPodpisB8 = New System.Windows.Forms.Label()
        Me.lblPodpisD6 = New System.Windows.Forms.Label()
        Me.lblPodpisC6 = New System.Windows.Forms.Label()
        Me.lblPodpisB6 = New System.Windows.Forms.Label()
        Me.lblPodpisF7 = New System.Windows.Forms.Label()
        Me.lblPodpisE7 = New System.Windows.Forms.Label()
        Me.lblPodpisD7 = New System.Windows.Forms.Label()
        Me.lblPodpisC7 = New System.Windows.Forms.Label()
        Me.lblPodpisB7 = New System.Windows.Forms.Label()
        Me.lblPodpisF4 = New System.Windows.Forms.Label()
        Me.lblPodpisE4 = New System.Windows.Forms.Label()
        Me.lblPodpisD4 = New System.Windows.Forms.Label()
        Me.lblPodpisC4 = New System.Windows.Forms.Label()
        Me.lblPodpisB4 = New System.Windows.Forms.Label()
        Me.lblPodpisF2 = New System.Windows.Forms.Label()
        Me.lblPodpisE2 = New System.Windows.Forms.Label()
        Me.lblPodpisD2 = New System.Windows.Forms.Label()
        Me.lblPodpisC2 = New System.Windows.Forms.Label()
        Me.lblPodpisB2 = New System.Windows.Forms.Label()
        Me.lblPodpisD3 = New System.Windows.Forms.Label()
        Me.lblPodpisC3 = New System.Windows.Forms.Label()
        Me.lblPodpisB3 = New System.Windows.Forms.Label()
        Me.lblPodpisD1 = New System.Windows.Forms.Label()
        Me.lblPodpisC1 = New System.Windows.Forms.Label()
        Me.lblPodpisB1 = New System.Windows.Forms.Label()
        Me.lblPodpisF0 = New System.Windows.Forms.Label()
        Me.lblPodpisE0 = New System.Windows.Forms.Label()
        Me.lblPodpisD0 = New System.Windows.Forms.Label()
        Me.lblPodpisC0 = New System.Windows.Forms.Label()
        Me.lblPodpisB0 = New System.Windows.Forms.Label()
        Me.lblPodpisA8 = New System.Windows.Forms.Label()
        Me.lblPodpisA7 = New System.Windows.Forms.Label()
        Me.lblPodpisA6 = New System.Windows.Forms.Label()
        Me.lblPodpisA5 = New System.Windows.Forms.Label()
        Me.lblPodpisA4 = New System.Windows.Forms.Label()
        Me.lblPodpisA3 = New System.Windows.Forms.Label()
        Me.lblPodpisA2 = New System.Windows.Forms.Label()
        Me.lblPodpisA1 = New System.Windows.Forms.Label()
        Me.lblPodpisA0 = New System.Windows.Forms.Label()
        Me.lblPodpisik = New System.Windows.Forms.Label()
        Me.lblPodpis23 = New System.Windows.Forms.Label()
        Me.lblPodpis22 = New System.Windows.Forms.Label()
        Me.lblPodpis21 = New System.Windows.Forms.Label()
        Me.lblPodpis20 = New System.Windows.Forms.Label()
        Me.lblPodpis19 = New System.Windows.Forms.Label()
        Me.lblPodpis18 = New System.Windows.Forms.Label()
        Me.lblPodpis17 = New System.Windows.Forms.Label()
        Me.lblPodpis16 = New System.Windows.Forms.Label()
        Me.lblPodpis15 = New System.Windows.Forms.Label()
        Me.lblPodpis14 = New System.Windows.Forms.Label()
        Me.lblPodpis13 = New System.Windows.Forms.Label()
        Me.lblPodpis12 = New System.Windows.Forms.Label()
        Me.lblPodpis11 = New System.Windows.Forms.Label()
        Me.lblPodpis10 = New System.Windows.Forms.Label()
        Me.lblPodpis9 = New System.Windows.Forms.Label()
        Me.lblPodpis8 = New System.Windows.Forms.Label()
        Me.lblPodpis7 = New System.Windows.Forms.Label()
        Me.lblPodpis6 = New System.Windows.Forms.Label()
        Me.lblPodpis5 = New System.Windows.Forms.Label()
        Me.lblPodpis4 = New System.Windows.Forms.Label()
        Me.lblPodpis3 = New System.Windows.Forms.Label()
        Me.lblPodpis2 = New System.Windows.Forms.Label()
        Me.lblPodpis1 = New System.Windows.Forms.Label()
        Me.lblPodpis0 = New System.Windows.Forms.Label()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.fraPseudonim = New System.Windows.Forms.GroupBox()
        Me.lblPseudoD4 = New System.Windows.Forms.Label()
        Me.lblPseudoC4 = New System.Windows.Forms.Label()
        Me.lblPseudonim = New System.Windows.Forms.Label()
        Me.txtOczekiwana = New System.Windows.Forms.Label()
        Me.txtObecna = New System.Windows.Forms.Label()
        Me.cmdAkceptuj2 = New System.Windows.Forms.Button()
        Me.cmdAnuluj2 = New System.Windows.Forms.Button()
        Me.cmdZeruj1 = New System.Windows.Forms.Button()
        Me.cboSamogłoski = New System.Windows.Forms.ComboBox()
        Me.lblSamogłoski = New System.Windows.Forms.Label()
        Me.lblPseudoD0 = New System.Windows.Forms.Label()
        Me.lblPseudoD23 = New System.Windows.Forms.Label()
        Me.lblPseudoD22 = New System.Windows.Forms.Label()
        Me.lblPseudoD21 = New System.Windows.Forms.Label()
        Me.lblPseudoD20 = New System.Windows.Forms.Label()
        Me.lblPseudoD19 = New System.Windows.Forms.Label()
        Me.lblPseudoD18 = New System.Windows.Forms.Label()
        Me.lblPseudoD17 = New System.Windows.Forms.Label()
        Me.lblPseudoD16 = New System.Windows.Forms.Label()
        Me.lblPseudoD15 = New System.Windows.Forms.Label()
        Me.lblPseudoD14 = New System.Windows.Forms.Label()
        Me.lblPseudoD13 = New System.Windows.Forms.Label()
        Me.lblPseudoD12 = New System.Windows.Forms.Label()
        Me.lblPseudoD11 = New System.Windows.Forms.Label()
        Me.lblPseudoD10 = New System.Windows.Forms.Label()
        Me.lblPseudoD9 = New System.Windows.Forms.Label()
        Me.lblPseudoD8 = New System.Windows.Forms.Label()
        Me.lblPseudoD7 = New System.Windows.Forms.Label()
        Me.lblPseudoD6 = New System.Windows.Forms.Label()
        Me.lblPseudoD5 = New System.Windows.Forms.Label()
        Me.lblPseudoD3 = New System.Windows.Forms.Label()
        Me.lblPseudoD2 = New System.Windows.Forms.Label()
        Me.lblPseudoD1 = New System.Windows.Forms.Label()
        Me.lblPseudoC0 = New System.Windows.Forms.Label()
        Me.lblPseudoC23 = New System.Windows.Forms.Label()
        Me.lblPseudoC22 = New System.Windows.Forms.Label()
        Me.lblPseudoC21 = New System.Windows.Forms.Label()
        Me.lblPseudoC20 = New System.Windows.Forms.Label()
        Me.lblPseudoC19 = New System.Windows.Forms.Label()
        Me.lblPseudoC18 = New System.Windows.Forms.Label()
        Me.lblPseudoC17 = New System.Windows.Forms.Label()
        Me.lblPseudoC16 = New System.Windows.Forms.Label()
        Me.lblPseudoC15 = New System.Windows.Forms.Label()
        Me.lblPseudoC14 = New System.Windows.Forms.Label()
        Me.lblPseudoC13 = New System.Windows.Forms.Label()
        Me.lblPseudoC12 = New System.Windows.Forms.Label()
        Me.lblPseudoC11 = New System.Windows.Forms.Label()
        Me.lblPseudoC10 = New System.Windows.Forms.Label()
        Me.lblPseudoC9 = New System.Windows.Forms.Label()
        Me.lblPseudoC8 = New System.Windows.Forms.Label()
        Me.lblPseudoC7 = New System.Windows.Forms.Label()
        Me.lblPseudoC6 = New System.Windows.Forms.Label()
        Me.lblPseudoC5 = New System.Windows.Forms.Label()
        Me.lblPseudoC3 = New System.Windows.Forms.Label()
        Me.lblPseudoC2 = New System.Windows.Forms.Label()
        Me.lblPseudoC1 = New System.Windows.Forms.Label()
        Me.lblPseudoB0 = New System.Windows.Forms.Label()
        Me.lblPseudoB23 = New System.Windows.Forms.Label()
        Me.lblPseudoB22 = New System.Windows.Forms.Label()
        Me.lblPseudoB21 = New System.Windows.Forms.Label()
        Me.lblPseudoB20 = New System.Windows.Forms.Label()
        Me.lblPseudoB19 = New System.Windows.Forms.Label()
        Me.lblPseudoB18 = New System.Windows.Forms.Label()
        Me.lblPseudoB17 = New System.Windows.Forms.Label()
        Me.lblPseudoB16 = New System.Windows.Forms.Label()
        Me.lblPseudoB15 = New System.Windows.Forms.Label()
        Me.lblPseudoB14 = New System.Windows.Forms.Label()
        Me.lblPseudoB13 = New System.Windows.Forms.Label()
        Me.lblPseudoB12 = New System.Windows.Forms.Label()
        Me.lblPseudoB11 = New System.Windows.Forms.Label()
        Me.lblPseudoB10 = New System.Windows.Forms.Label()
        Me.lblPseudoB9 = New System.Windows.Forms.Label()
        Me.lblPseudoB8 = New System.Windows.Forms.Label()
        Me.lblPseudoB7 = New System.Windows.Forms.Label()
        Me.lblPseudoB6 = New System.Windows.Forms.Label()
        Me.lblPseudoB5 = New System.Windows.Forms.Label()
        Me.lblPseudoB4 = New System.Windows.Forms.Label()
        Me.lblPseudoB3 = New System.Windows.Forms.Label()
        Me.lblPseudoB2 = New System.Windows.Forms.Label()
        Me.lblPseudoB1 = New System.Windows.Forms.Label()
        Me.lblPseudo23 = New System.Windows.Forms.Label()
        Me.lblPseudo22 = New System.Windows.Forms.Label()
        Me.lblPseudo21 = New System.Windows.Forms.Label()
        Me.lblPseudo20 = New System.Windows.Forms.Label()
        Me.lblPseudo19 = New System.Windows.Forms.Label()
        Me.lblPseudo18 = New System.Windows.Forms.Label()
        Me.lblPseudo17 = New System.Windows.Forms.Label()
        Me.lblPseudo16 = New System.Windows.Forms.Label()
        Me.lblPseudo15 = New System.Windows.Forms.Label()
        Me.lblPseudo14 = New System.Windows.Forms.Label()
        Me.lblPseudo13 = New System.Windows.Forms.Label()
        Me.lblPseudo12 = New System.Windows.Forms.Label()
        Me.lblPseudo11 = New System.Windows.Forms.Label()
        Me.lblPseudo10 = New System.Windows.Forms.Label()
        Me.lblPseudo9 = New System.Windows.Forms.Label()
        Me.lblPseudo8 = New System.Windows.Forms.Label()
        Me.lblPseudo7 = New System.Windows.Forms.Label()
        Me.lblPseudo6 = New System.Windows.Forms.Label()
        Me.lblPseudo5 = New System.Windows.Forms.Label()
        Me.lblPseudo4 = New System.Windows.Forms.Label()
        Me.lblPseudo3 = New System.Windows.Forms.Label()
        Me.lblPseudo2 = New System.Windows.Forms.Label()
        Me.lblPseudo1 = New System.Windows.Forms.Label()
        Me.lblSamogłoski2 = New System.Windows.Forms.Label()
        Me.lblSamogłoski1 = New System.Windows.Forms.Label()
        Me.lblPseudoA0 = New System.Windows.Forms.Label()
        Me.lblPseudoA23 = New System.Windows.Forms.Label()
        Me.lblPseudoA22 = New System.Windows.Forms.Label()
        Me.lblPseudoA21 = New System.Windows.Forms.Label()
        Me.lblPseudoA20 = New System.Windows.Forms.Label()
        Me.lblPseudoA19 = New System.Windows.Forms.Label()
        Me.lblPseudoA18 = New System.Windows.Forms.Label()
        Me.lblPseudoA17 = New System.Windows.Forms.Label()
        Me.lblPseudoA16 = New System.Windows.Forms.Label()
        Me.lblPseudoA15 = New System.Windows.Forms.Label()
        Me.lblPseudoA14 = New System.Windows.Forms.Label()
        Me.lblPseudoA13 = New System.Windows.Forms.Label()
        Me.lblPseudoA12 = New System.Windows.Forms.Label()
        Me.lblPseudoA11 = New System.Windows.Forms.Label()
        Me.lblPseudoA10 = New System.Windows.Forms.Label()
        Me.lblPseudoA9 = New System.Windows.Forms.Label()
        Me.lblPseudoA8 = New System.Windows.Forms.Label()
        Me.lblPseudoA7 = New System.Windows.Forms.Label()
        Me.lblPseudoA6 = New System.Windows.Forms.Label()
        Me.lblPseudoA5 = New System.Windows.Forms.Label()
        Me.lblPseudoA4 = New System.Windows.Forms.Label()
        Me.lblPseudoA3 = New System.Windows.Forms.Label()
        Me.lblPseudoA2 = New System.Windows.Forms.Label()
        Me.lblPseudoA1 = New System.Windows.Forms.Label()
        Me.lblPseudo0 = New System.Windows.Forms.Label()
        Me.lblInfo1 = New System.Windows.Forms.Label()
        Me.fraPodpis.SuspendLayout()
        Me.fraPseudonim.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraPodpis
        '
        Me.fraPodpis.BackColor = System.Drawing.Color.Transparent
        Me.fraPodpis.Controls.Add(Me.cmdAkceptuj)
        Me.fraPodpis.Controls.Add(Me.lblPrzeznaczenie)
        Me.fraPodpis.Controls.Add(Me.lblPodpisC9)
        Me.fraPodpis.Controls.Add(Me.lblData)
        Me.fraPodpis.Controls.Add(Me.Data)
        Me.fraPodpis.Controls.Add(Me.lblPodpisA9)
        Me.fraPodpis.Controls.Add(Me.lblPodpisB9)
        Me.fraPodpis.Controls.Add(Me.cmdAkceptuj1)
        Me.fraPodpis.Controls.Add(Me.cmdAnuluj1)
        Me.fraPodpis.Controls.Add(Me.cmdZeruj)
        Me.fraPodpis.Controls.Add(Me.lblJakość)
        Me.fraPodpis.Controls.Add(Me.txtJakość)
        Me.fraPodpis.Controls.Add(Me.txtPrzyszłość)
        Me.fraPodpis.Controls.Add(Me.txtObecnyPodpis)
        Me.fraPodpis.Controls.Add(Me.txtDrogaŻycia)
        Me.fraPodpis.Controls.Add(Me.lblPodpisE5)
        Me.fraPodpis.Controls.Add(Me.lblPodpisD5)
        Me.fraPodpis.Controls.Add(Me.lblPodpisC5)
        Me.fraPodpis.Controls.Add(Me.lblPodpisB5)
        Me.fraPodpis.Controls.Add(Me.lblPodpisD8)
        Me.fraPodpis.Controls.Add(Me.lblPodpisC8)
        Me.fraPodpis.Controls.Add(Me.lblPodpisB8)
        Me.fraPodpis.Controls.Add(Me.lblPodpisD6)
        Me.fraPodpis.Controls.Add(Me.lblPodpisC6)
        Me.fraPodpis.Controls.Add(Me.lblPodpisB6)
        Me.fraPodpis.Controls.Add(Me.lblPodpisF7)
        Me.fraPodpis.Controls.Add(Me.lblPodpisE7)
        Me.fraPodpis.Controls.Add(Me.lblPodpisD7)
        Me.fraPodpis.Controls.Add(Me.lblPodpisC7)
        Me.fraPodpis.Controls.Add(Me.lblPodpisB7)
        Me.fraPodpis.Controls.Add(Me.lblPodpisF4)
        Me.fraPodpis.Controls.Add(Me.lblPodpisE4)
        Me.fraPodpis.Controls.Add(Me.lblPodpisD4)
        Me.fraPodpis.Controls.Add(Me.lblPodpisC4)
        Me.fraPodpis.Controls.Add(Me.lblPodpisB4)
        Me.fraPodpis.Controls.Add(Me.lblPodpisF2)
        Me.fraPodpis.Controls.Add(Me.lblPodpisE2)
        Me.fraPodpis.Controls.Add(Me.lblPodpisD2)
        Me.fraPodpis.Controls.Add(Me.lblPodpisC2)
        Me.fraPodpis.Controls.Add(Me.lblPodpisB2)
        Me.fraPodpis.Controls.Add(Me.lblPodpisD3)
        Me.fraPodpis.Controls.Add(Me.lblPodpisC3)
        Me.fraPodpis.Controls.Add(Me.lblPodpisB3)
        Me.fraPodpis.Controls.Add(Me.lblPodpisD1)
        Me.fraPodpis.Controls.Add(Me.lblPodpisC1)
        Me.fraPodpis.Controls.Add(Me.lblPodpisB1)
        Me.fraPodpis.Controls.Add(Me.lblPodpisF0)
        Me.fraPodpis.Controls.Add(Me.lblPodpisE0)
        Me.fraPodpis.Controls.Add(Me.lblPodpisD0)
        Me.fraPodpis.Controls.Add(Me.lblPodpisC0)
        Me.fraPodpis.Controls.Add(Me.lblPodpisB0)
        Me.fraPodpis.Controls.Add(Me.lblPodpisA8)
        Me.fraPodpis.Controls.Add(Me.lblPodpisA7)
        Me.fraPodpis.Controls.Add(Me.lblPodpisA6)
        Me.fraPodpis.Controls.Add(Me.lblPodpisA5)
        Me.fraPodpis.Controls.Add(Me.lblPodpisA4)
        Me.fraPodpis.Controls.Add(Me.lblPodpisA3)
        Me.fraPodpis.Controls.Add(Me.lblPodpisA2)
        Me.fraPodpis.Controls.Add(Me.lblPodpisA1)
        Me.fraPodpis.Controls.Add(Me.lblPodpisA0)
        Me.fraPodpis.Controls.Add(Me.lblPodpisik)
        Me.fraPodpis.Controls.Add(Me.lblPodpis23)
        Me.fraPodpis.Controls.Add(Me.lblPodpis22)
        Me.fraPodpis.Controls.Add(Me.lblPodpis21)
        Me.fraPodpis.Controls.Add(Me.lblPodpis20)
        Me.fraPodpis.Controls.Add(Me.lblPodpis19)
        Me.fraPodpis.Controls.Add(Me.lblPodpis18)
        Me.fraPodpis.Controls.Add(Me.lblPodpis17)
        Me.fraPodpis.Controls.Add(Me.lblPodpis16)
        Me.fraPodpis.Controls.Add(Me.lblPodpis15)
        Me.fraPodpis.Controls.Add(Me.lblPodpis14)
        Me.fraPodpis.Controls.Add(Me.lblPodpis13)
        Me.fraPodpis.Controls.Add(Me.lblPodpis12)
        Me.fraPodpis.Controls.Add(Me.lblPodpis11)
        Me.fraPodpis.Controls.Add(Me.lblPodpis10)
        Me.fraPodpis.Controls.Add(Me.lblPodpis9)
        Me.fraPodpis.Controls.Add(Me.lblPodpis8)
        Me.fraPodpis.Controls.Add(Me.lblPodpis7)
        Me.fraPodpis.Controls.Add(Me.lblPodpis6)
        Me.fraPodpis.Controls.Add(Me.lblPodpis5)
        Me.fraPodpis.Controls.Add(Me.lblPodpis4)
        Me.fraPodpis.Controls.Add(Me.lblPodpis3)
        Me.fraPodpis.Controls.Add(Me.lblPodpis2)
        Me.fraPodpis.Controls.Add(Me.lblPodpis1)
        Me.fraPodpis.Controls.Add(Me.lblPodpis0)
        Me.fraPodpis.Controls.Add(Me.lblInfo)
        Me.fraPodpis.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraPodpis.ForeColor = System.Drawing.Color.White
        Me.fraPodpis.Location = New System.Drawing.Point(24, 14)
        Me.fraPodpis.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.fraPodpis.Name = "fraPodpis"
        Me.fraPodpis.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.fraPodpis.Size = New System.Drawing.Size(938, 302)
        Me.fraPodpis.TabIndex = 0
        Me.fraPodpis.TabStop = False
        Me.fraPodpis.Text = "Tworzenie Podpisu Numerologicznego"
        '
        'cmdAkceptuj
        '
        Me.cmdAkceptuj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAkceptuj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAkceptuj.FlatAppearance.BorderColor = System.Drawing.Color.Gold
        Me.cmdAkceptuj.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdAkceptuj.ForeColor = System.Drawing.Color.Black
        Me.cmdAkceptuj.Location = New System.Drawing.Point(659, 255)
        Me.cmdAkceptuj.Name = "cmdAkceptuj"
        Me.cmdAkceptuj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAkceptuj.Size = New System.Drawing.Size(261, 30)
        Me.cmdAkceptuj.TabIndex = 322
        Me.cmdAkceptuj.Text = "Akceptuj Podpis i Pseudonim"
        Me.cmdAkceptuj.UseVisualStyleBackColor = False
        Me.cmdAkceptuj.Visible = False
        '
        'lblPrzeznaczenie
        '
        Me.lblPrzeznaczenie.AutoSize = True
        Me.lblPrzeznaczenie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPrzeznaczenie.ForeColor = System.Drawing.Color.White
        Me.lblPrzeznaczenie.Location = New System.Drawing.Point(373, 160)
        Me.lblPrzeznaczenie.Name = "lblPrzeznaczenie"
        Me.lblPrzeznaczenie.Size = New System.Drawing.Size(260, 18)
        Me.lblPrzeznaczenie.TabIndex = 321
        Me.lblPrzeznaczenie.Text = "Droga Życia, Podpis, Przeznaczenie"
        '
        'lblPodpisC9
        '
        Me.lblPodpisC9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisC9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisC9.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisC9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisC9.Location = New System.Drawing.Point(315, 183)
        Me.lblPodpisC9.Name = "lblPodpisC9"
        Me.lblPodpisC9.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisC9.TabIndex = 319
        Me.lblPodpisC9.Text = " ."
        Me.lblPodpisC9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblData
        '
        Me.lblData.AutoSize = True
        Me.lblData.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblData.ForeColor = System.Drawing.Color.White
        Me.lblData.Location = New System.Drawing.Point(517, 129)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(117, 18)
        Me.lblData.TabIndex = 318
        Me.lblData.Text = "Data Urodzenia"
        '
        'Data
        '
        Me.Data.CustomFormat = " dd-MM-yyyy"
        Me.Data.Enabled = False
        Me.Data.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Data.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Data.Location = New System.Drawing.Point(659, 125)
        Me.Data.Name = "Data"
        Me.Data.ShowUpDown = True
        Me.Data.Size = New System.Drawing.Size(116, 26)
        Me.Data.TabIndex = 317
        Me.Data.UseWaitCursor = True
        '
        'lblPodpisA9
        '
        Me.lblPodpisA9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPodpisA9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisA9.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisA9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisA9.Location = New System.Drawing.Point(315, 123)
        Me.lblPodpisA9.Name = "lblPodpisA9"
        Me.lblPodpisA9.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisA9.TabIndex = 316
        Me.lblPodpisA9.Text = "0"
        Me.lblPodpisA9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisB9
        '
        Me.lblPodpisB9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisB9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisB9.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisB9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisB9.Location = New System.Drawing.Point(315, 154)
        Me.lblPodpisB9.Name = "lblPodpisB9"
        Me.lblPodpisB9.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisB9.TabIndex = 315
        Me.lblPodpisB9.Text = " "
        Me.lblPodpisB9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdAkceptuj1
        '
        Me.cmdAkceptuj1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAkceptuj1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAkceptuj1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdAkceptuj1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAkceptuj1.Location = New System.Drawing.Point(821, 185)
        Me.cmdAkceptuj1.Name = "cmdAkceptuj1"
        Me.cmdAkceptuj1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAkceptuj1.Size = New System.Drawing.Size(99, 53)
        Me.cmdAkceptuj1.TabIndex = 314
        Me.cmdAkceptuj1.Text = "Akceptuj Podpis"
        Me.cmdAkceptuj1.UseVisualStyleBackColor = False
        '
        'cmdAnuluj1
        '
        Me.cmdAnuluj1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAnuluj1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAnuluj1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdAnuluj1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdAnuluj1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAnuluj1.Location = New System.Drawing.Point(821, 154)
        Me.cmdAnuluj1.Name = "cmdAnuluj1"
        Me.cmdAnuluj1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAnuluj1.Size = New System.Drawing.Size(99, 30)
        Me.cmdAnuluj1.TabIndex = 313
        Me.cmdAnuluj1.Text = "Anuluj"
        Me.cmdAnuluj1.UseVisualStyleBackColor = False
        '
        'cmdZeruj
        '
        Me.cmdZeruj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdZeruj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdZeruj.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdZeruj.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdZeruj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdZeruj.Location = New System.Drawing.Point(821, 123)
        Me.cmdZeruj.Name = "cmdZeruj"
        Me.cmdZeruj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdZeruj.Size = New System.Drawing.Size(99, 30)
        Me.cmdZeruj.TabIndex = 312
        Me.cmdZeruj.Text = "Czyść"
        Me.cmdZeruj.UseVisualStyleBackColor = False
        '
        'lblJakość
        '
        Me.lblJakość.AutoSize = True
        Me.lblJakość.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblJakość.ForeColor = System.Drawing.Color.White
        Me.lblJakość.Location = New System.Drawing.Point(391, 191)
        Me.lblJakość.Name = "lblJakość"
        Me.lblJakość.Size = New System.Drawing.Size(242, 18)
        Me.lblJakość.TabIndex = 311
        Me.lblJakość.Text = "Jakośc podpisu według M. Brzozy"
        '
        'txtJakość
        '
        Me.txtJakość.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJakość.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtJakość.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtJakość.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtJakość.Location = New System.Drawing.Point(659, 185)
        Me.txtJakość.Name = "txtJakość"
        Me.txtJakość.Size = New System.Drawing.Size(116, 28)
        Me.txtJakość.TabIndex = 307
        Me.txtJakość.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPrzyszłość
        '
        Me.txtPrzyszłość.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPrzyszłość.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtPrzyszłość.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPrzyszłość.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtPrzyszłość.Location = New System.Drawing.Point(736, 154)
        Me.txtPrzyszłość.Name = "txtPrzyszłość"
        Me.txtPrzyszłość.Size = New System.Drawing.Size(39, 28)
        Me.txtPrzyszłość.TabIndex = 306
        Me.txtPrzyszłość.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtObecnyPodpis
        '
        Me.txtObecnyPodpis.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtObecnyPodpis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtObecnyPodpis.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtObecnyPodpis.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtObecnyPodpis.Location = New System.Drawing.Point(698, 154)
        Me.txtObecnyPodpis.Name = "txtObecnyPodpis"
        Me.txtObecnyPodpis.Size = New System.Drawing.Size(39, 28)
        Me.txtObecnyPodpis.TabIndex = 305
        Me.txtObecnyPodpis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDrogaŻycia
        '
        Me.txtDrogaŻycia.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDrogaŻycia.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtDrogaŻycia.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDrogaŻycia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDrogaŻycia.Location = New System.Drawing.Point(660, 154)
        Me.txtDrogaŻycia.Name = "txtDrogaŻycia"
        Me.txtDrogaŻycia.Size = New System.Drawing.Size(39, 28)
        Me.txtDrogaŻycia.TabIndex = 304
        Me.txtDrogaŻycia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisE5
        '
        Me.lblPodpisE5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisE5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisE5.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisE5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisE5.Location = New System.Drawing.Point(183, 238)
        Me.lblPodpisE5.Name = "lblPodpisE5"
        Me.lblPodpisE5.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisE5.TabIndex = 303
        Me.lblPodpisE5.Text = "Ó"
        Me.lblPodpisE5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisD5
        '
        Me.lblPodpisD5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisD5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisD5.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisD5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisD5.Location = New System.Drawing.Point(183, 210)
        Me.lblPodpisD5.Name = "lblPodpisD5"
        Me.lblPodpisD5.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisD5.TabIndex = 302
        Me.lblPodpisD5.Text = "X"
        Me.lblPodpisD5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisC5
        '
        Me.lblPodpisC5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisC5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisC5.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisC5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisC5.Location = New System.Drawing.Point(183, 182)
        Me.lblPodpisC5.Name = "lblPodpisC5"
        Me.lblPodpisC5.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisC5.TabIndex = 301
        Me.lblPodpisC5.Text = "O"
        Me.lblPodpisC5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisB5
        '
        Me.lblPodpisB5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisB5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisB5.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisB5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisB5.Location = New System.Drawing.Point(183, 154)
        Me.lblPodpisB5.Name = "lblPodpisB5"
        Me.lblPodpisB5.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisB5.TabIndex = 300
        Me.lblPodpisB5.Text = "F"
        Me.lblPodpisB5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisD8
        '
        Me.lblPodpisD8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisD8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisD8.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisD8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisD8.Location = New System.Drawing.Point(282, 212)
        Me.lblPodpisD8.Name = "lblPodpisD8"
        Me.lblPodpisD8.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisD8.TabIndex = 299
        Me.lblPodpisD8.Text = "&&"
        Me.lblPodpisD8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisC8
        '
        Me.lblPodpisC8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisC8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisC8.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisC8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisC8.Location = New System.Drawing.Point(282, 183)
        Me.lblPodpisC8.Name = "lblPodpisC8"
        Me.lblPodpisC8.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisC8.TabIndex = 298
        Me.lblPodpisC8.Text = "R"
        Me.lblPodpisC8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisB8
        '
        Me.lblPodpisB8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisB8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisB8.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisB8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisB8.Location = New System.Drawing.Point(282, 154)
        Me.lblPodpisB8.Name = "lblPodpisB8"
        Me.lblPodpisB8.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisB8.TabIndex = 297
        Me.lblPodpisB8.Text = "I"
        Me.lblPodpisB8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisD6
        '
        Me.lblPodpisD6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisD6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisD6.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisD6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisD6.Location = New System.Drawing.Point(216, 210)
        Me.lblPodpisD6.Name = "lblPodpisD6"
        Me.lblPodpisD6.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisD6.TabIndex = 296
        Me.lblPodpisD6.Text = "Y"
        Me.lblPodpisD6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisC6
        '
        Me.lblPodpisC6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisC6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisC6.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisC6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisC6.Location = New System.Drawing.Point(216, 182)
        Me.lblPodpisC6.Name = "lblPodpisC6"
        Me.lblPodpisC6.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisC6.TabIndex = 295
        Me.lblPodpisC6.Text = "P"
        Me.lblPodpisC6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisB6
        '
        Me.lblPodpisB6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisB6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisB6.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisB6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisB6.Location = New System.Drawing.Point(216, 154)
        Me.lblPodpisB6.Name = "lblPodpisB6"
        Me.lblPodpisB6.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisB6.TabIndex = 294
        Me.lblPodpisB6.Text = "G"
        Me.lblPodpisB6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisF7
        '
        Me.lblPodpisF7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisF7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisF7.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisF7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisF7.Location = New System.Drawing.Point(249, 266)
        Me.lblPodpisF7.Name = "lblPodpisF7"
        Me.lblPodpisF7.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisF7.TabIndex = 293
        Me.lblPodpisF7.Text = "Ż"
        Me.lblPodpisF7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisE7
        '
        Me.lblPodpisE7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisE7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisE7.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisE7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisE7.Location = New System.Drawing.Point(249, 238)
        Me.lblPodpisE7.Name = "lblPodpisE7"
        Me.lblPodpisE7.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisE7.TabIndex = 292
        Me.lblPodpisE7.Text = "Ź"
        Me.lblPodpisE7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisD7
        '
        Me.lblPodpisD7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisD7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisD7.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisD7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisD7.Location = New System.Drawing.Point(249, 210)
        Me.lblPodpisD7.Name = "lblPodpisD7"
        Me.lblPodpisD7.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisD7.TabIndex = 291
        Me.lblPodpisD7.Text = "Z"
        Me.lblPodpisD7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisC7
        '
        Me.lblPodpisC7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisC7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisC7.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisC7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisC7.Location = New System.Drawing.Point(249, 182)
        Me.lblPodpisC7.Name = "lblPodpisC7"
        Me.lblPodpisC7.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisC7.TabIndex = 290
        Me.lblPodpisC7.Text = "Q"
        Me.lblPodpisC7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisB7
        '
        Me.lblPodpisB7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisB7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisB7.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisB7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisB7.Location = New System.Drawing.Point(249, 154)
        Me.lblPodpisB7.Name = "lblPodpisB7"
        Me.lblPodpisB7.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisB7.TabIndex = 289
        Me.lblPodpisB7.Text = "H"
        Me.lblPodpisB7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisF4
        '
        Me.lblPodpisF4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisF4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisF4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisF4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisF4.Location = New System.Drawing.Point(150, 266)
        Me.lblPodpisF4.Name = "lblPodpisF4"
        Me.lblPodpisF4.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisF4.TabIndex = 288
        Me.lblPodpisF4.Text = "Ń"
        Me.lblPodpisF4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisE4
        '
        Me.lblPodpisE4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisE4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisE4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisE4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisE4.Location = New System.Drawing.Point(150, 238)
        Me.lblPodpisE4.Name = "lblPodpisE4"
        Me.lblPodpisE4.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisE4.TabIndex = 287
        Me.lblPodpisE4.Text = "Ę"
        Me.lblPodpisE4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisD4
        '
        Me.lblPodpisD4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisD4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisD4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisD4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisD4.Location = New System.Drawing.Point(150, 210)
        Me.lblPodpisD4.Name = "lblPodpisD4"
        Me.lblPodpisD4.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisD4.TabIndex = 286
        Me.lblPodpisD4.Text = "W"
        Me.lblPodpisD4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisC4
        '
        Me.lblPodpisC4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisC4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisC4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisC4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisC4.Location = New System.Drawing.Point(150, 182)
        Me.lblPodpisC4.Name = "lblPodpisC4"
        Me.lblPodpisC4.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisC4.TabIndex = 285
        Me.lblPodpisC4.Text = "N"
        Me.lblPodpisC4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisB4
        '
        Me.lblPodpisB4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisB4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisB4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisB4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisB4.Location = New System.Drawing.Point(150, 154)
        Me.lblPodpisB4.Name = "lblPodpisB4"
        Me.lblPodpisB4.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisB4.TabIndex = 284
        Me.lblPodpisB4.Text = "E"
        Me.lblPodpisB4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisF2
        '
        Me.lblPodpisF2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisF2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisF2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisF2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisF2.Location = New System.Drawing.Point(84, 266)
        Me.lblPodpisF2.Name = "lblPodpisF2"
        Me.lblPodpisF2.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisF2.TabIndex = 283
        Me.lblPodpisF2.Text = "Ł"
        Me.lblPodpisF2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisE2
        '
        Me.lblPodpisE2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisE2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisE2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisE2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisE2.Location = New System.Drawing.Point(84, 238)
        Me.lblPodpisE2.Name = "lblPodpisE2"
        Me.lblPodpisE2.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisE2.TabIndex = 282
        Me.lblPodpisE2.Text = "Ć"
        Me.lblPodpisE2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisD2
        '
        Me.lblPodpisD2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisD2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisD2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisD2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisD2.Location = New System.Drawing.Point(84, 210)
        Me.lblPodpisD2.Name = "lblPodpisD2"
        Me.lblPodpisD2.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisD2.TabIndex = 281
        Me.lblPodpisD2.Text = "U"
        Me.lblPodpisD2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisC2
        '
        Me.lblPodpisC2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisC2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisC2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisC2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisC2.Location = New System.Drawing.Point(84, 182)
        Me.lblPodpisC2.Name = "lblPodpisC2"
        Me.lblPodpisC2.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisC2.TabIndex = 280
        Me.lblPodpisC2.Text = "L"
        Me.lblPodpisC2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisB2
        '
        Me.lblPodpisB2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisB2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisB2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisB2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisB2.Location = New System.Drawing.Point(84, 154)
        Me.lblPodpisB2.Name = "lblPodpisB2"
        Me.lblPodpisB2.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisB2.TabIndex = 279
        Me.lblPodpisB2.Text = "C"
        Me.lblPodpisB2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisD3
        '
        Me.lblPodpisD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisD3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisD3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisD3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisD3.Location = New System.Drawing.Point(117, 210)
        Me.lblPodpisD3.Name = "lblPodpisD3"
        Me.lblPodpisD3.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisD3.TabIndex = 278
        Me.lblPodpisD3.Text = "V"
        Me.lblPodpisD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisC3
        '
        Me.lblPodpisC3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisC3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisC3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisC3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisC3.Location = New System.Drawing.Point(117, 182)
        Me.lblPodpisC3.Name = "lblPodpisC3"
        Me.lblPodpisC3.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisC3.TabIndex = 277
        Me.lblPodpisC3.Text = "M"
        Me.lblPodpisC3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisB3
        '
        Me.lblPodpisB3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisB3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisB3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisB3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisB3.Location = New System.Drawing.Point(117, 154)
        Me.lblPodpisB3.Name = "lblPodpisB3"
        Me.lblPodpisB3.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisB3.TabIndex = 276
        Me.lblPodpisB3.Text = "D"
        Me.lblPodpisB3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisD1
        '
        Me.lblPodpisD1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisD1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisD1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisD1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisD1.Location = New System.Drawing.Point(51, 211)
        Me.lblPodpisD1.Name = "lblPodpisD1"
        Me.lblPodpisD1.Size = New System.Drawing.Size(27, 27)
        Me.lblPodpisD1.TabIndex = 275
        Me.lblPodpisD1.Text = "T"
        Me.lblPodpisD1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisC1
        '
        Me.lblPodpisC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisC1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisC1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisC1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisC1.Location = New System.Drawing.Point(51, 183)
        Me.lblPodpisC1.Name = "lblPodpisC1"
        Me.lblPodpisC1.Size = New System.Drawing.Size(27, 27)
        Me.lblPodpisC1.TabIndex = 274
        Me.lblPodpisC1.Text = "K"
        Me.lblPodpisC1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisB1
        '
        Me.lblPodpisB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisB1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisB1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisB1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisB1.Location = New System.Drawing.Point(51, 155)
        Me.lblPodpisB1.Name = "lblPodpisB1"
        Me.lblPodpisB1.Size = New System.Drawing.Size(27, 27)
        Me.lblPodpisB1.TabIndex = 273
        Me.lblPodpisB1.Text = "B"
        Me.lblPodpisB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisF0
        '
        Me.lblPodpisF0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisF0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisF0.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisF0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisF0.Location = New System.Drawing.Point(18, 266)
        Me.lblPodpisF0.Name = "lblPodpisF0"
        Me.lblPodpisF0.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisF0.TabIndex = 272
        Me.lblPodpisF0.Text = "Ś"
        Me.lblPodpisF0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisE0
        '
        Me.lblPodpisE0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisE0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisE0.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisE0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisE0.Location = New System.Drawing.Point(18, 238)
        Me.lblPodpisE0.Name = "lblPodpisE0"
        Me.lblPodpisE0.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisE0.TabIndex = 271
        Me.lblPodpisE0.Text = "Ą"
        Me.lblPodpisE0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisD0
        '
        Me.lblPodpisD0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisD0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisD0.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisD0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisD0.Location = New System.Drawing.Point(18, 210)
        Me.lblPodpisD0.Name = "lblPodpisD0"
        Me.lblPodpisD0.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisD0.TabIndex = 270
        Me.lblPodpisD0.Text = "S"
        Me.lblPodpisD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisC0
        '
        Me.lblPodpisC0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisC0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisC0.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisC0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisC0.Location = New System.Drawing.Point(18, 182)
        Me.lblPodpisC0.Name = "lblPodpisC0"
        Me.lblPodpisC0.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisC0.TabIndex = 269
        Me.lblPodpisC0.Text = "J"
        Me.lblPodpisC0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisB0
        '
        Me.lblPodpisB0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPodpisB0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisB0.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisB0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisB0.Location = New System.Drawing.Point(18, 154)
        Me.lblPodpisB0.Name = "lblPodpisB0"
        Me.lblPodpisB0.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisB0.TabIndex = 268
        Me.lblPodpisB0.Text = "A"
        Me.lblPodpisB0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisA8
        '
        Me.lblPodpisA8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPodpisA8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisA8.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisA8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisA8.Location = New System.Drawing.Point(282, 123)
        Me.lblPodpisA8.Name = "lblPodpisA8"
        Me.lblPodpisA8.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisA8.TabIndex = 267
        Me.lblPodpisA8.Text = "9"
        Me.lblPodpisA8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisA7
        '
        Me.lblPodpisA7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPodpisA7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisA7.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisA7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisA7.Location = New System.Drawing.Point(249, 123)
        Me.lblPodpisA7.Name = "lblPodpisA7"
        Me.lblPodpisA7.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisA7.TabIndex = 266
        Me.lblPodpisA7.Text = "8"
        Me.lblPodpisA7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisA6
        '
        Me.lblPodpisA6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPodpisA6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisA6.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisA6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisA6.Location = New System.Drawing.Point(216, 123)
        Me.lblPodpisA6.Name = "lblPodpisA6"
        Me.lblPodpisA6.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisA6.TabIndex = 265
        Me.lblPodpisA6.Text = "7"
        Me.lblPodpisA6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisA5
        '
        Me.lblPodpisA5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPodpisA5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisA5.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisA5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisA5.Location = New System.Drawing.Point(183, 123)
        Me.lblPodpisA5.Name = "lblPodpisA5"
        Me.lblPodpisA5.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisA5.TabIndex = 264
        Me.lblPodpisA5.Text = "6"
        Me.lblPodpisA5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisA4
        '
        Me.lblPodpisA4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPodpisA4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisA4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisA4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisA4.Location = New System.Drawing.Point(150, 123)
        Me.lblPodpisA4.Name = "lblPodpisA4"
        Me.lblPodpisA4.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisA4.TabIndex = 263
        Me.lblPodpisA4.Text = "5"
        Me.lblPodpisA4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisA3
        '
        Me.lblPodpisA3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPodpisA3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisA3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisA3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisA3.Location = New System.Drawing.Point(117, 123)
        Me.lblPodpisA3.Name = "lblPodpisA3"
        Me.lblPodpisA3.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisA3.TabIndex = 262
        Me.lblPodpisA3.Text = "4"
        Me.lblPodpisA3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisA2
        '
        Me.lblPodpisA2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPodpisA2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisA2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisA2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisA2.Location = New System.Drawing.Point(84, 123)
        Me.lblPodpisA2.Name = "lblPodpisA2"
        Me.lblPodpisA2.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisA2.TabIndex = 261
        Me.lblPodpisA2.Text = "3"
        Me.lblPodpisA2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisA1
        '
        Me.lblPodpisA1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPodpisA1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisA1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisA1.Location = New System.Drawing.Point(51, 123)
        Me.lblPodpisA1.Name = "lblPodpisA1"
        Me.lblPodpisA1.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisA1.TabIndex = 260
        Me.lblPodpisA1.Text = "2"
        Me.lblPodpisA1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisA0
        '
        Me.lblPodpisA0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPodpisA0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpisA0.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPodpisA0.Location = New System.Drawing.Point(18, 123)
        Me.lblPodpisA0.Name = "lblPodpisA0"
        Me.lblPodpisA0.Size = New System.Drawing.Size(27, 28)
        Me.lblPodpisA0.TabIndex = 259
        Me.lblPodpisA0.Text = "1"
        Me.lblPodpisA0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpisik
        '
        Me.lblPodpisik.AutoSize = True
        Me.lblPodpisik.BackColor = System.Drawing.Color.DarkBlue
        Me.lblPodpisik.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpisik.ForeColor = System.Drawing.Color.Red
        Me.lblPodpisik.Location = New System.Drawing.Point(837, 40)
        Me.lblPodpisik.Name = "lblPodpisik"
        Me.lblPodpisik.Size = New System.Drawing.Size(70, 22)
        Me.lblPodpisik.TabIndex = 252
        Me.lblPodpisik.Text = "Podpis"
        '
        'lblPodpis23
        '
        Me.lblPodpis23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis23.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis23.Location = New System.Drawing.Point(777, 35)
        Me.lblPodpis23.Name = "lblPodpis23"
        Me.lblPodpis23.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis23.TabIndex = 202
        Me.lblPodpis23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis22
        '
        Me.lblPodpis22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis22.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis22.Location = New System.Drawing.Point(744, 35)
        Me.lblPodpis22.Name = "lblPodpis22"
        Me.lblPodpis22.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis22.TabIndex = 201
        Me.lblPodpis22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis21
        '
        Me.lblPodpis21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis21.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis21.Location = New System.Drawing.Point(711, 35)
        Me.lblPodpis21.Name = "lblPodpis21"
        Me.lblPodpis21.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis21.TabIndex = 200
        Me.lblPodpis21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis20
        '
        Me.lblPodpis20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis20.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis20.Location = New System.Drawing.Point(678, 35)
        Me.lblPodpis20.Name = "lblPodpis20"
        Me.lblPodpis20.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis20.TabIndex = 199
        Me.lblPodpis20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis19
        '
        Me.lblPodpis19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis19.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis19.Location = New System.Drawing.Point(645, 35)
        Me.lblPodpis19.Name = "lblPodpis19"
        Me.lblPodpis19.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis19.TabIndex = 198
        Me.lblPodpis19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis18
        '
        Me.lblPodpis18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis18.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis18.Location = New System.Drawing.Point(612, 35)
        Me.lblPodpis18.Name = "lblPodpis18"
        Me.lblPodpis18.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis18.TabIndex = 197
        Me.lblPodpis18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis17
        '
        Me.lblPodpis17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis17.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis17.Location = New System.Drawing.Point(579, 35)
        Me.lblPodpis17.Name = "lblPodpis17"
        Me.lblPodpis17.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis17.TabIndex = 196
        Me.lblPodpis17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis16
        '
        Me.lblPodpis16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis16.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis16.Location = New System.Drawing.Point(546, 35)
        Me.lblPodpis16.Name = "lblPodpis16"
        Me.lblPodpis16.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis16.TabIndex = 195
        Me.lblPodpis16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis15
        '
        Me.lblPodpis15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis15.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis15.Location = New System.Drawing.Point(513, 35)
        Me.lblPodpis15.Name = "lblPodpis15"
        Me.lblPodpis15.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis15.TabIndex = 194
        Me.lblPodpis15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis14
        '
        Me.lblPodpis14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis14.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis14.Location = New System.Drawing.Point(480, 35)
        Me.lblPodpis14.Name = "lblPodpis14"
        Me.lblPodpis14.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis14.TabIndex = 193
        Me.lblPodpis14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis13
        '
        Me.lblPodpis13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis13.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis13.Location = New System.Drawing.Point(447, 35)
        Me.lblPodpis13.Name = "lblPodpis13"
        Me.lblPodpis13.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis13.TabIndex = 192
        Me.lblPodpis13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis12
        '
        Me.lblPodpis12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis12.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis12.Location = New System.Drawing.Point(414, 35)
        Me.lblPodpis12.Name = "lblPodpis12"
        Me.lblPodpis12.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis12.TabIndex = 191
        Me.lblPodpis12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis11
        '
        Me.lblPodpis11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis11.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis11.Location = New System.Drawing.Point(381, 35)
        Me.lblPodpis11.Name = "lblPodpis11"
        Me.lblPodpis11.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis11.TabIndex = 190
        Me.lblPodpis11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis10
        '
        Me.lblPodpis10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis10.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis10.Location = New System.Drawing.Point(348, 35)
        Me.lblPodpis10.Name = "lblPodpis10"
        Me.lblPodpis10.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis10.TabIndex = 189
        Me.lblPodpis10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis9
        '
        Me.lblPodpis9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis9.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis9.Location = New System.Drawing.Point(315, 35)
        Me.lblPodpis9.Name = "lblPodpis9"
        Me.lblPodpis9.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis9.TabIndex = 188
        Me.lblPodpis9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis8
        '
        Me.lblPodpis8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis8.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis8.Location = New System.Drawing.Point(282, 35)
        Me.lblPodpis8.Name = "lblPodpis8"
        Me.lblPodpis8.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis8.TabIndex = 187
        Me.lblPodpis8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis7
        '
        Me.lblPodpis7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis7.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis7.Location = New System.Drawing.Point(249, 35)
        Me.lblPodpis7.Name = "lblPodpis7"
        Me.lblPodpis7.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis7.TabIndex = 186
        Me.lblPodpis7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis6
        '
        Me.lblPodpis6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis6.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis6.Location = New System.Drawing.Point(216, 35)
        Me.lblPodpis6.Name = "lblPodpis6"
        Me.lblPodpis6.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis6.TabIndex = 185
        Me.lblPodpis6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis5
        '
        Me.lblPodpis5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis5.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis5.Location = New System.Drawing.Point(183, 35)
        Me.lblPodpis5.Name = "lblPodpis5"
        Me.lblPodpis5.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis5.TabIndex = 184
        Me.lblPodpis5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis4
        '
        Me.lblPodpis4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis4.Location = New System.Drawing.Point(150, 35)
        Me.lblPodpis4.Name = "lblPodpis4"
        Me.lblPodpis4.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis4.TabIndex = 183
        Me.lblPodpis4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis3
        '
        Me.lblPodpis3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis3.Location = New System.Drawing.Point(117, 35)
        Me.lblPodpis3.Name = "lblPodpis3"
        Me.lblPodpis3.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis3.TabIndex = 182
        Me.lblPodpis3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis2
        '
        Me.lblPodpis2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis2.Location = New System.Drawing.Point(84, 35)
        Me.lblPodpis2.Name = "lblPodpis2"
        Me.lblPodpis2.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis2.TabIndex = 181
        Me.lblPodpis2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis1
        '
        Me.lblPodpis1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis1.Location = New System.Drawing.Point(51, 35)
        Me.lblPodpis1.Name = "lblPodpis1"
        Me.lblPodpis1.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis1.TabIndex = 180
        Me.lblPodpis1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPodpis0
        '
        Me.lblPodpis0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPodpis0.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis0.Location = New System.Drawing.Point(18, 35)
        Me.lblPodpis0.Name = "lblPodpis0"
        Me.lblPodpis0.Size = New System.Drawing.Size(33, 29)
        Me.lblPodpis0.TabIndex = 179
        Me.lblPodpis0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo
        '
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(14, 75)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(924, 48)
        Me.lblInfo.TabIndex = 2
        Me.lblInfo.Text = resources.GetString("lblInfo.Text")
        '
        'fraPseudonim
        '
        Me.fraPseudonim.BackColor = System.Drawing.Color.Transparent
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD4)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC4)
        Me.fraPseudonim.Controls.Add(Me.lblPseudonim)
        Me.fraPseudonim.Controls.Add(Me.txtOczekiwana)
        Me.fraPseudonim.Controls.Add(Me.txtObecna)
        Me.fraPseudonim.Controls.Add(Me.cmdAkceptuj2)
        Me.fraPseudonim.Controls.Add(Me.cmdAnuluj2)
        Me.fraPseudonim.Controls.Add(Me.cmdZeruj1)
        Me.fraPseudonim.Controls.Add(Me.cboSamogłoski)
        Me.fraPseudonim.Controls.Add(Me.lblSamogłoski)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD0)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD23)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD22)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD21)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD20)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD19)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD18)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD17)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD16)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD15)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD14)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD13)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD12)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD11)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD10)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD9)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD8)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD7)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD6)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD5)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD3)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD2)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoD1)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC0)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC23)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC22)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC21)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC20)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC19)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC18)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC17)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC16)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC15)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC14)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC13)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC12)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC11)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC10)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC9)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC8)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC7)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC6)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC5)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC3)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC2)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoC1)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB0)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB23)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB22)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB21)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB20)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB19)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB18)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB17)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB16)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB15)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB14)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB13)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB12)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB11)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB10)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB9)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB8)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB7)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB6)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB5)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB4)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB3)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB2)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoB1)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo23)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo22)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo21)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo20)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo19)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo18)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo17)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo16)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo15)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo14)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo13)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo12)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo11)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo10)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo9)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo8)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo7)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo6)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo5)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo4)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo3)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo2)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo1)
        Me.fraPseudonim.Controls.Add(Me.lblSamogłoski2)
        Me.fraPseudonim.Controls.Add(Me.lblSamogłoski1)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA0)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA23)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA22)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA21)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA20)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA19)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA18)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA17)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA16)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA15)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA14)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA13)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA12)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA11)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA10)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA9)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA8)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA7)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA6)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA5)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA4)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA3)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA2)
        Me.fraPseudonim.Controls.Add(Me.lblPseudoA1)
        Me.fraPseudonim.Controls.Add(Me.lblPseudo0)
        Me.fraPseudonim.Controls.Add(Me.lblInfo1)
        Me.fraPseudonim.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraPseudonim.ForeColor = System.Drawing.Color.White
        Me.fraPseudonim.Location = New System.Drawing.Point(24, 328)
        Me.fraPseudonim.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.fraPseudonim.Name = "fraPseudonim"
        Me.fraPseudonim.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.fraPseudonim.Size = New System.Drawing.Size(938, 288)
        Me.fraPseudonim.TabIndex = 1
        Me.fraPseudonim.TabStop = False
        Me.fraPseudonim.Text = "Tworzenie Pseudonimu na bazie Spisu Imion"
        '
        'lblPseudoD4
        '
        Me.lblPseudoD4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD4.Location = New System.Drawing.Point(150, 213)
        Me.lblPseudoD4.Name = "lblPseudoD4"
        Me.lblPseudoD4.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD4.TabIndex = 206
        Me.lblPseudoD4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC4
        '
        Me.lblPseudoC4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC4.Location = New System.Drawing.Point(150, 185)
        Me.lblPseudoC4.Name = "lblPseudoC4"
        Me.lblPseudoC4.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC4.TabIndex = 230
        Me.lblPseudoC4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudonim
        '
        Me.lblPseudonim.AutoSize = True
        Me.lblPseudonim.BackColor = System.Drawing.Color.Navy
        Me.lblPseudonim.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudonim.ForeColor = System.Drawing.Color.Red
        Me.lblPseudonim.Location = New System.Drawing.Point(819, 40)
        Me.lblPseudonim.Name = "lblPseudonim"
        Me.lblPseudonim.Size = New System.Drawing.Size(106, 22)
        Me.lblPseudonim.TabIndex = 251
        Me.lblPseudonim.Text = "Pseudonim"
        '
        'txtOczekiwana
        '
        Me.txtOczekiwana.BackColor = System.Drawing.Color.Gold
        Me.txtOczekiwana.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtOczekiwana.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtOczekiwana.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOczekiwana.Location = New System.Drawing.Point(414, 250)
        Me.txtOczekiwana.Name = "txtOczekiwana"
        Me.txtOczekiwana.Size = New System.Drawing.Size(31, 29)
        Me.txtOczekiwana.TabIndex = 317
        Me.txtOczekiwana.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtObecna
        '
        Me.txtObecna.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObecna.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtObecna.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtObecna.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtObecna.Location = New System.Drawing.Point(260, 249)
        Me.txtObecna.Name = "txtObecna"
        Me.txtObecna.Size = New System.Drawing.Size(31, 29)
        Me.txtObecna.TabIndex = 316
        Me.txtObecna.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdAkceptuj2
        '
        Me.cmdAkceptuj2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAkceptuj2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAkceptuj2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdAkceptuj2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAkceptuj2.Location = New System.Drawing.Point(821, 191)
        Me.cmdAkceptuj2.Name = "cmdAkceptuj2"
        Me.cmdAkceptuj2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAkceptuj2.Size = New System.Drawing.Size(99, 53)
        Me.cmdAkceptuj2.TabIndex = 315
        Me.cmdAkceptuj2.Text = "Akceptuj Pseudonim"
        Me.cmdAkceptuj2.UseVisualStyleBackColor = False
        '
        'cmdAnuluj2
        '
        Me.cmdAnuluj2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAnuluj2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAnuluj2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdAnuluj2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdAnuluj2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAnuluj2.Location = New System.Drawing.Point(821, 160)
        Me.cmdAnuluj2.Name = "cmdAnuluj2"
        Me.cmdAnuluj2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAnuluj2.Size = New System.Drawing.Size(99, 30)
        Me.cmdAnuluj2.TabIndex = 314
        Me.cmdAnuluj2.Text = "Anuluj"
        Me.cmdAnuluj2.UseVisualStyleBackColor = False
        '
        'cmdZeruj1
        '
        Me.cmdZeruj1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdZeruj1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdZeruj1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdZeruj1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdZeruj1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdZeruj1.Location = New System.Drawing.Point(821, 129)
        Me.cmdZeruj1.Name = "cmdZeruj1"
        Me.cmdZeruj1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdZeruj1.Size = New System.Drawing.Size(99, 30)
        Me.cmdZeruj1.TabIndex = 313
        Me.cmdZeruj1.Text = "Czyść"
        Me.cmdZeruj1.UseVisualStyleBackColor = False
        '
        'cboSamogłoski
        '
        Me.cboSamogłoski.BackColor = System.Drawing.Color.Gold
        Me.cboSamogłoski.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboSamogłoski.FormattingEnabled = True
        Me.cboSamogłoski.Location = New System.Drawing.Point(725, 251)
        Me.cboSamogłoski.Name = "cboSamogłoski"
        Me.cboSamogłoski.Size = New System.Drawing.Size(195, 30)
        Me.cboSamogłoski.TabIndex = 254
        '
        'lblSamogłoski
        '
        Me.lblSamogłoski.AutoSize = True
        Me.lblSamogłoski.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSamogłoski.ForeColor = System.Drawing.Color.White
        Me.lblSamogłoski.Location = New System.Drawing.Point(465, 257)
        Me.lblSamogłoski.Name = "lblSamogłoski"
        Me.lblSamogłoski.Size = New System.Drawing.Size(235, 18)
        Me.lblSamogłoski.TabIndex = 253
        Me.lblSamogłoski.Text = "Sugerowany zestaw samogłosek"
        '
        'lblPseudoD0
        '
        Me.lblPseudoD0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD0.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD0.Location = New System.Drawing.Point(18, 213)
        Me.lblPseudoD0.Name = "lblPseudoD0"
        Me.lblPseudoD0.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD0.TabIndex = 250
        Me.lblPseudoD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD23
        '
        Me.lblPseudoD23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD23.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD23.Location = New System.Drawing.Point(777, 213)
        Me.lblPseudoD23.Name = "lblPseudoD23"
        Me.lblPseudoD23.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD23.TabIndex = 249
        Me.lblPseudoD23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD22
        '
        Me.lblPseudoD22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD22.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD22.Location = New System.Drawing.Point(744, 213)
        Me.lblPseudoD22.Name = "lblPseudoD22"
        Me.lblPseudoD22.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD22.TabIndex = 248
        Me.lblPseudoD22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD21
        '
        Me.lblPseudoD21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD21.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD21.Location = New System.Drawing.Point(711, 213)
        Me.lblPseudoD21.Name = "lblPseudoD21"
        Me.lblPseudoD21.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD21.TabIndex = 247
        Me.lblPseudoD21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD20
        '
        Me.lblPseudoD20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD20.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD20.Location = New System.Drawing.Point(678, 213)
        Me.lblPseudoD20.Name = "lblPseudoD20"
        Me.lblPseudoD20.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD20.TabIndex = 246
        Me.lblPseudoD20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD19
        '
        Me.lblPseudoD19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD19.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD19.Location = New System.Drawing.Point(645, 213)
        Me.lblPseudoD19.Name = "lblPseudoD19"
        Me.lblPseudoD19.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD19.TabIndex = 245
        Me.lblPseudoD19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD18
        '
        Me.lblPseudoD18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD18.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD18.Location = New System.Drawing.Point(612, 213)
        Me.lblPseudoD18.Name = "lblPseudoD18"
        Me.lblPseudoD18.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD18.TabIndex = 244
        Me.lblPseudoD18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD17
        '
        Me.lblPseudoD17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD17.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD17.Location = New System.Drawing.Point(579, 213)
        Me.lblPseudoD17.Name = "lblPseudoD17"
        Me.lblPseudoD17.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD17.TabIndex = 243
        Me.lblPseudoD17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD16
        '
        Me.lblPseudoD16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD16.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD16.Location = New System.Drawing.Point(546, 213)
        Me.lblPseudoD16.Name = "lblPseudoD16"
        Me.lblPseudoD16.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD16.TabIndex = 242
        Me.lblPseudoD16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD15
        '
        Me.lblPseudoD15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD15.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD15.Location = New System.Drawing.Point(513, 213)
        Me.lblPseudoD15.Name = "lblPseudoD15"
        Me.lblPseudoD15.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD15.TabIndex = 241
        Me.lblPseudoD15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD14
        '
        Me.lblPseudoD14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD14.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD14.Location = New System.Drawing.Point(480, 213)
        Me.lblPseudoD14.Name = "lblPseudoD14"
        Me.lblPseudoD14.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD14.TabIndex = 240
        Me.lblPseudoD14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD13
        '
        Me.lblPseudoD13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD13.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD13.Location = New System.Drawing.Point(447, 213)
        Me.lblPseudoD13.Name = "lblPseudoD13"
        Me.lblPseudoD13.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD13.TabIndex = 239
        Me.lblPseudoD13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD12
        '
        Me.lblPseudoD12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD12.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD12.Location = New System.Drawing.Point(414, 213)
        Me.lblPseudoD12.Name = "lblPseudoD12"
        Me.lblPseudoD12.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD12.TabIndex = 238
        Me.lblPseudoD12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD11
        '
        Me.lblPseudoD11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD11.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD11.Location = New System.Drawing.Point(381, 213)
        Me.lblPseudoD11.Name = "lblPseudoD11"
        Me.lblPseudoD11.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD11.TabIndex = 237
        Me.lblPseudoD11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD10
        '
        Me.lblPseudoD10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD10.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD10.Location = New System.Drawing.Point(348, 213)
        Me.lblPseudoD10.Name = "lblPseudoD10"
        Me.lblPseudoD10.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD10.TabIndex = 236
        Me.lblPseudoD10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD9
        '
        Me.lblPseudoD9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD9.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD9.Location = New System.Drawing.Point(315, 213)
        Me.lblPseudoD9.Name = "lblPseudoD9"
        Me.lblPseudoD9.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD9.TabIndex = 235
        Me.lblPseudoD9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD8
        '
        Me.lblPseudoD8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD8.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD8.Location = New System.Drawing.Point(282, 213)
        Me.lblPseudoD8.Name = "lblPseudoD8"
        Me.lblPseudoD8.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD8.TabIndex = 234
        Me.lblPseudoD8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD7
        '
        Me.lblPseudoD7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD7.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD7.Location = New System.Drawing.Point(249, 213)
        Me.lblPseudoD7.Name = "lblPseudoD7"
        Me.lblPseudoD7.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD7.TabIndex = 233
        Me.lblPseudoD7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD6
        '
        Me.lblPseudoD6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD6.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD6.Location = New System.Drawing.Point(216, 213)
        Me.lblPseudoD6.Name = "lblPseudoD6"
        Me.lblPseudoD6.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD6.TabIndex = 232
        Me.lblPseudoD6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD5
        '
        Me.lblPseudoD5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD5.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD5.Location = New System.Drawing.Point(183, 213)
        Me.lblPseudoD5.Name = "lblPseudoD5"
        Me.lblPseudoD5.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD5.TabIndex = 231
        Me.lblPseudoD5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD3
        '
        Me.lblPseudoD3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD3.Location = New System.Drawing.Point(117, 213)
        Me.lblPseudoD3.Name = "lblPseudoD3"
        Me.lblPseudoD3.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD3.TabIndex = 229
        Me.lblPseudoD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD2
        '
        Me.lblPseudoD2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD2.Location = New System.Drawing.Point(84, 213)
        Me.lblPseudoD2.Name = "lblPseudoD2"
        Me.lblPseudoD2.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD2.TabIndex = 228
        Me.lblPseudoD2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoD1
        '
        Me.lblPseudoD1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoD1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoD1.Location = New System.Drawing.Point(51, 213)
        Me.lblPseudoD1.Name = "lblPseudoD1"
        Me.lblPseudoD1.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoD1.TabIndex = 227
        Me.lblPseudoD1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC0
        '
        Me.lblPseudoC0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC0.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC0.Location = New System.Drawing.Point(18, 185)
        Me.lblPseudoC0.Name = "lblPseudoC0"
        Me.lblPseudoC0.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC0.TabIndex = 226
        Me.lblPseudoC0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC23
        '
        Me.lblPseudoC23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC23.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC23.Location = New System.Drawing.Point(777, 185)
        Me.lblPseudoC23.Name = "lblPseudoC23"
        Me.lblPseudoC23.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC23.TabIndex = 225
        Me.lblPseudoC23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC22
        '
        Me.lblPseudoC22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC22.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC22.Location = New System.Drawing.Point(744, 185)
        Me.lblPseudoC22.Name = "lblPseudoC22"
        Me.lblPseudoC22.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC22.TabIndex = 224
        Me.lblPseudoC22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC21
        '
        Me.lblPseudoC21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC21.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC21.Location = New System.Drawing.Point(711, 185)
        Me.lblPseudoC21.Name = "lblPseudoC21"
        Me.lblPseudoC21.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC21.TabIndex = 223
        Me.lblPseudoC21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC20
        '
        Me.lblPseudoC20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC20.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC20.Location = New System.Drawing.Point(678, 185)
        Me.lblPseudoC20.Name = "lblPseudoC20"
        Me.lblPseudoC20.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC20.TabIndex = 222
        Me.lblPseudoC20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC19
        '
        Me.lblPseudoC19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC19.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC19.Location = New System.Drawing.Point(645, 185)
        Me.lblPseudoC19.Name = "lblPseudoC19"
        Me.lblPseudoC19.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC19.TabIndex = 221
        Me.lblPseudoC19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC18
        '
        Me.lblPseudoC18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC18.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC18.Location = New System.Drawing.Point(612, 185)
        Me.lblPseudoC18.Name = "lblPseudoC18"
        Me.lblPseudoC18.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC18.TabIndex = 220
        Me.lblPseudoC18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC17
        '
        Me.lblPseudoC17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC17.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC17.Location = New System.Drawing.Point(579, 185)
        Me.lblPseudoC17.Name = "lblPseudoC17"
        Me.lblPseudoC17.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC17.TabIndex = 219
        Me.lblPseudoC17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC16
        '
        Me.lblPseudoC16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC16.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC16.Location = New System.Drawing.Point(546, 185)
        Me.lblPseudoC16.Name = "lblPseudoC16"
        Me.lblPseudoC16.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC16.TabIndex = 218
        Me.lblPseudoC16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC15
        '
        Me.lblPseudoC15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC15.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC15.Location = New System.Drawing.Point(513, 185)
        Me.lblPseudoC15.Name = "lblPseudoC15"
        Me.lblPseudoC15.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC15.TabIndex = 217
        Me.lblPseudoC15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC14
        '
        Me.lblPseudoC14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC14.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC14.Location = New System.Drawing.Point(480, 185)
        Me.lblPseudoC14.Name = "lblPseudoC14"
        Me.lblPseudoC14.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC14.TabIndex = 216
        Me.lblPseudoC14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC13
        '
        Me.lblPseudoC13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC13.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC13.Location = New System.Drawing.Point(447, 185)
        Me.lblPseudoC13.Name = "lblPseudoC13"
        Me.lblPseudoC13.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC13.TabIndex = 215
        Me.lblPseudoC13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC12
        '
        Me.lblPseudoC12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC12.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC12.Location = New System.Drawing.Point(414, 185)
        Me.lblPseudoC12.Name = "lblPseudoC12"
        Me.lblPseudoC12.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC12.TabIndex = 214
        Me.lblPseudoC12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC11
        '
        Me.lblPseudoC11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC11.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC11.Location = New System.Drawing.Point(381, 185)
        Me.lblPseudoC11.Name = "lblPseudoC11"
        Me.lblPseudoC11.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC11.TabIndex = 213
        Me.lblPseudoC11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC10
        '
        Me.lblPseudoC10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC10.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC10.Location = New System.Drawing.Point(348, 185)
        Me.lblPseudoC10.Name = "lblPseudoC10"
        Me.lblPseudoC10.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC10.TabIndex = 212
        Me.lblPseudoC10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC9
        '
        Me.lblPseudoC9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC9.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC9.Location = New System.Drawing.Point(315, 185)
        Me.lblPseudoC9.Name = "lblPseudoC9"
        Me.lblPseudoC9.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC9.TabIndex = 211
        Me.lblPseudoC9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC8
        '
        Me.lblPseudoC8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC8.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC8.Location = New System.Drawing.Point(282, 185)
        Me.lblPseudoC8.Name = "lblPseudoC8"
        Me.lblPseudoC8.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC8.TabIndex = 210
        Me.lblPseudoC8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC7
        '
        Me.lblPseudoC7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC7.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC7.Location = New System.Drawing.Point(249, 185)
        Me.lblPseudoC7.Name = "lblPseudoC7"
        Me.lblPseudoC7.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC7.TabIndex = 209
        Me.lblPseudoC7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC6
        '
        Me.lblPseudoC6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC6.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC6.Location = New System.Drawing.Point(216, 185)
        Me.lblPseudoC6.Name = "lblPseudoC6"
        Me.lblPseudoC6.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC6.TabIndex = 208
        Me.lblPseudoC6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC5
        '
        Me.lblPseudoC5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC5.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC5.Location = New System.Drawing.Point(183, 185)
        Me.lblPseudoC5.Name = "lblPseudoC5"
        Me.lblPseudoC5.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC5.TabIndex = 207
        Me.lblPseudoC5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC3
        '
        Me.lblPseudoC3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC3.Location = New System.Drawing.Point(117, 185)
        Me.lblPseudoC3.Name = "lblPseudoC3"
        Me.lblPseudoC3.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC3.TabIndex = 205
        Me.lblPseudoC3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC2
        '
        Me.lblPseudoC2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC2.Location = New System.Drawing.Point(84, 185)
        Me.lblPseudoC2.Name = "lblPseudoC2"
        Me.lblPseudoC2.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC2.TabIndex = 204
        Me.lblPseudoC2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoC1
        '
        Me.lblPseudoC1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoC1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoC1.Location = New System.Drawing.Point(51, 185)
        Me.lblPseudoC1.Name = "lblPseudoC1"
        Me.lblPseudoC1.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoC1.TabIndex = 203
        Me.lblPseudoC1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB0
        '
        Me.lblPseudoB0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB0.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB0.Location = New System.Drawing.Point(18, 157)
        Me.lblPseudoB0.Name = "lblPseudoB0"
        Me.lblPseudoB0.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB0.TabIndex = 202
        Me.lblPseudoB0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB23
        '
        Me.lblPseudoB23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB23.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB23.Location = New System.Drawing.Point(777, 157)
        Me.lblPseudoB23.Name = "lblPseudoB23"
        Me.lblPseudoB23.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB23.TabIndex = 201
        Me.lblPseudoB23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB22
        '
        Me.lblPseudoB22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB22.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB22.Location = New System.Drawing.Point(744, 157)
        Me.lblPseudoB22.Name = "lblPseudoB22"
        Me.lblPseudoB22.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB22.TabIndex = 200
        Me.lblPseudoB22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB21
        '
        Me.lblPseudoB21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB21.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB21.Location = New System.Drawing.Point(711, 157)
        Me.lblPseudoB21.Name = "lblPseudoB21"
        Me.lblPseudoB21.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB21.TabIndex = 199
        Me.lblPseudoB21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB20
        '
        Me.lblPseudoB20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB20.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB20.Location = New System.Drawing.Point(678, 157)
        Me.lblPseudoB20.Name = "lblPseudoB20"
        Me.lblPseudoB20.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB20.TabIndex = 198
        Me.lblPseudoB20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB19
        '
        Me.lblPseudoB19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB19.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB19.Location = New System.Drawing.Point(645, 157)
        Me.lblPseudoB19.Name = "lblPseudoB19"
        Me.lblPseudoB19.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB19.TabIndex = 197
        Me.lblPseudoB19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB18
        '
        Me.lblPseudoB18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB18.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB18.Location = New System.Drawing.Point(612, 157)
        Me.lblPseudoB18.Name = "lblPseudoB18"
        Me.lblPseudoB18.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB18.TabIndex = 196
        Me.lblPseudoB18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB17
        '
        Me.lblPseudoB17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB17.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB17.Location = New System.Drawing.Point(579, 157)
        Me.lblPseudoB17.Name = "lblPseudoB17"
        Me.lblPseudoB17.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB17.TabIndex = 195
        Me.lblPseudoB17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB16
        '
        Me.lblPseudoB16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB16.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB16.Location = New System.Drawing.Point(546, 157)
        Me.lblPseudoB16.Name = "lblPseudoB16"
        Me.lblPseudoB16.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB16.TabIndex = 194
        Me.lblPseudoB16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB15
        '
        Me.lblPseudoB15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB15.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB15.Location = New System.Drawing.Point(513, 157)
        Me.lblPseudoB15.Name = "lblPseudoB15"
        Me.lblPseudoB15.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB15.TabIndex = 193
        Me.lblPseudoB15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB14
        '
        Me.lblPseudoB14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB14.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB14.Location = New System.Drawing.Point(480, 157)
        Me.lblPseudoB14.Name = "lblPseudoB14"
        Me.lblPseudoB14.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB14.TabIndex = 192
        Me.lblPseudoB14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB13
        '
        Me.lblPseudoB13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB13.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB13.Location = New System.Drawing.Point(447, 157)
        Me.lblPseudoB13.Name = "lblPseudoB13"
        Me.lblPseudoB13.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB13.TabIndex = 191
        Me.lblPseudoB13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB12
        '
        Me.lblPseudoB12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB12.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB12.Location = New System.Drawing.Point(414, 157)
        Me.lblPseudoB12.Name = "lblPseudoB12"
        Me.lblPseudoB12.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB12.TabIndex = 190
        Me.lblPseudoB12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB11
        '
        Me.lblPseudoB11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB11.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB11.Location = New System.Drawing.Point(381, 157)
        Me.lblPseudoB11.Name = "lblPseudoB11"
        Me.lblPseudoB11.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB11.TabIndex = 189
        Me.lblPseudoB11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB10
        '
        Me.lblPseudoB10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB10.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB10.Location = New System.Drawing.Point(348, 157)
        Me.lblPseudoB10.Name = "lblPseudoB10"
        Me.lblPseudoB10.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB10.TabIndex = 188
        Me.lblPseudoB10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB9
        '
        Me.lblPseudoB9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB9.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB9.Location = New System.Drawing.Point(315, 157)
        Me.lblPseudoB9.Name = "lblPseudoB9"
        Me.lblPseudoB9.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB9.TabIndex = 187
        Me.lblPseudoB9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB8
        '
        Me.lblPseudoB8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB8.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB8.Location = New System.Drawing.Point(282, 157)
        Me.lblPseudoB8.Name = "lblPseudoB8"
        Me.lblPseudoB8.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB8.TabIndex = 186
        Me.lblPseudoB8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB7
        '
        Me.lblPseudoB7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB7.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB7.Location = New System.Drawing.Point(249, 157)
        Me.lblPseudoB7.Name = "lblPseudoB7"
        Me.lblPseudoB7.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB7.TabIndex = 185
        Me.lblPseudoB7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB6
        '
        Me.lblPseudoB6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB6.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB6.Location = New System.Drawing.Point(216, 157)
        Me.lblPseudoB6.Name = "lblPseudoB6"
        Me.lblPseudoB6.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB6.TabIndex = 184
        Me.lblPseudoB6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB5
        '
        Me.lblPseudoB5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB5.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB5.Location = New System.Drawing.Point(183, 157)
        Me.lblPseudoB5.Name = "lblPseudoB5"
        Me.lblPseudoB5.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB5.TabIndex = 183
        Me.lblPseudoB5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB4
        '
        Me.lblPseudoB4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB4.Location = New System.Drawing.Point(150, 157)
        Me.lblPseudoB4.Name = "lblPseudoB4"
        Me.lblPseudoB4.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB4.TabIndex = 182
        Me.lblPseudoB4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB3
        '
        Me.lblPseudoB3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB3.Location = New System.Drawing.Point(117, 157)
        Me.lblPseudoB3.Name = "lblPseudoB3"
        Me.lblPseudoB3.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB3.TabIndex = 181
        Me.lblPseudoB3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB2
        '
        Me.lblPseudoB2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB2.Location = New System.Drawing.Point(84, 157)
        Me.lblPseudoB2.Name = "lblPseudoB2"
        Me.lblPseudoB2.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB2.TabIndex = 180
        Me.lblPseudoB2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoB1
        '
        Me.lblPseudoB1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoB1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoB1.Location = New System.Drawing.Point(51, 157)
        Me.lblPseudoB1.Name = "lblPseudoB1"
        Me.lblPseudoB1.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoB1.TabIndex = 179
        Me.lblPseudoB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo23
        '
        Me.lblPseudo23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo23.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo23.Location = New System.Drawing.Point(777, 35)
        Me.lblPseudo23.Name = "lblPseudo23"
        Me.lblPseudo23.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo23.TabIndex = 178
        Me.lblPseudo23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo22
        '
        Me.lblPseudo22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo22.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo22.Location = New System.Drawing.Point(744, 35)
        Me.lblPseudo22.Name = "lblPseudo22"
        Me.lblPseudo22.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo22.TabIndex = 177
        Me.lblPseudo22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo21
        '
        Me.lblPseudo21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo21.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo21.Location = New System.Drawing.Point(711, 35)
        Me.lblPseudo21.Name = "lblPseudo21"
        Me.lblPseudo21.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo21.TabIndex = 176
        Me.lblPseudo21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo20
        '
        Me.lblPseudo20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo20.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo20.Location = New System.Drawing.Point(678, 35)
        Me.lblPseudo20.Name = "lblPseudo20"
        Me.lblPseudo20.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo20.TabIndex = 175
        Me.lblPseudo20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo19
        '
        Me.lblPseudo19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo19.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo19.Location = New System.Drawing.Point(645, 35)
        Me.lblPseudo19.Name = "lblPseudo19"
        Me.lblPseudo19.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo19.TabIndex = 174
        Me.lblPseudo19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo18
        '
        Me.lblPseudo18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo18.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo18.Location = New System.Drawing.Point(612, 35)
        Me.lblPseudo18.Name = "lblPseudo18"
        Me.lblPseudo18.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo18.TabIndex = 173
        Me.lblPseudo18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo17
        '
        Me.lblPseudo17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo17.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo17.Location = New System.Drawing.Point(579, 35)
        Me.lblPseudo17.Name = "lblPseudo17"
        Me.lblPseudo17.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo17.TabIndex = 172
        Me.lblPseudo17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo16
        '
        Me.lblPseudo16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo16.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo16.Location = New System.Drawing.Point(546, 35)
        Me.lblPseudo16.Name = "lblPseudo16"
        Me.lblPseudo16.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo16.TabIndex = 171
        Me.lblPseudo16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo15
        '
        Me.lblPseudo15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo15.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo15.Location = New System.Drawing.Point(513, 35)
        Me.lblPseudo15.Name = "lblPseudo15"
        Me.lblPseudo15.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo15.TabIndex = 170
        Me.lblPseudo15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo14
        '
        Me.lblPseudo14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo14.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo14.Location = New System.Drawing.Point(480, 35)
        Me.lblPseudo14.Name = "lblPseudo14"
        Me.lblPseudo14.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo14.TabIndex = 169
        Me.lblPseudo14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo13
        '
        Me.lblPseudo13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo13.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo13.Location = New System.Drawing.Point(447, 35)
        Me.lblPseudo13.Name = "lblPseudo13"
        Me.lblPseudo13.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo13.TabIndex = 168
        Me.lblPseudo13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo12
        '
        Me.lblPseudo12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo12.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo12.Location = New System.Drawing.Point(414, 35)
        Me.lblPseudo12.Name = "lblPseudo12"
        Me.lblPseudo12.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo12.TabIndex = 167
        Me.lblPseudo12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo11
        '
        Me.lblPseudo11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo11.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo11.Location = New System.Drawing.Point(381, 35)
        Me.lblPseudo11.Name = "lblPseudo11"
        Me.lblPseudo11.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo11.TabIndex = 166
        Me.lblPseudo11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo10
        '
        Me.lblPseudo10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo10.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo10.Location = New System.Drawing.Point(348, 35)
        Me.lblPseudo10.Name = "lblPseudo10"
        Me.lblPseudo10.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo10.TabIndex = 165
        Me.lblPseudo10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo9
        '
        Me.lblPseudo9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo9.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo9.Location = New System.Drawing.Point(315, 35)
        Me.lblPseudo9.Name = "lblPseudo9"
        Me.lblPseudo9.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo9.TabIndex = 164
        Me.lblPseudo9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo8
        '
        Me.lblPseudo8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo8.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo8.Location = New System.Drawing.Point(282, 35)
        Me.lblPseudo8.Name = "lblPseudo8"
        Me.lblPseudo8.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo8.TabIndex = 163
        Me.lblPseudo8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo7
        '
        Me.lblPseudo7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo7.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo7.Location = New System.Drawing.Point(249, 35)
        Me.lblPseudo7.Name = "lblPseudo7"
        Me.lblPseudo7.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo7.TabIndex = 162
        Me.lblPseudo7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo6
        '
        Me.lblPseudo6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo6.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo6.Location = New System.Drawing.Point(216, 35)
        Me.lblPseudo6.Name = "lblPseudo6"
        Me.lblPseudo6.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo6.TabIndex = 161
        Me.lblPseudo6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo5
        '
        Me.lblPseudo5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo5.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo5.Location = New System.Drawing.Point(183, 35)
        Me.lblPseudo5.Name = "lblPseudo5"
        Me.lblPseudo5.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo5.TabIndex = 160
        Me.lblPseudo5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo4
        '
        Me.lblPseudo4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo4.Location = New System.Drawing.Point(150, 35)
        Me.lblPseudo4.Name = "lblPseudo4"
        Me.lblPseudo4.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo4.TabIndex = 159
        Me.lblPseudo4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo3
        '
        Me.lblPseudo3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo3.Location = New System.Drawing.Point(117, 35)
        Me.lblPseudo3.Name = "lblPseudo3"
        Me.lblPseudo3.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo3.TabIndex = 158
        Me.lblPseudo3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo2
        '
        Me.lblPseudo2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo2.Location = New System.Drawing.Point(84, 35)
        Me.lblPseudo2.Name = "lblPseudo2"
        Me.lblPseudo2.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo2.TabIndex = 157
        Me.lblPseudo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo1
        '
        Me.lblPseudo1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo1.Location = New System.Drawing.Point(51, 35)
        Me.lblPseudo1.Name = "lblPseudo1"
        Me.lblPseudo1.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo1.TabIndex = 156
        Me.lblPseudo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSamogłoski2
        '
        Me.lblSamogłoski2.AutoSize = True
        Me.lblSamogłoski2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSamogłoski2.ForeColor = System.Drawing.Color.White
        Me.lblSamogłoski2.Location = New System.Drawing.Point(305, 256)
        Me.lblSamogłoski2.Name = "lblSamogłoski2"
        Me.lblSamogłoski2.Size = New System.Drawing.Size(93, 18)
        Me.lblSamogłoski2.TabIndex = 122
        Me.lblSamogłoski2.Text = "Oczekiwana"
        '
        'lblSamogłoski1
        '
        Me.lblSamogłoski1.AutoSize = True
        Me.lblSamogłoski1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSamogłoski1.ForeColor = System.Drawing.Color.White
        Me.lblSamogłoski1.Location = New System.Drawing.Point(14, 256)
        Me.lblSamogłoski1.Name = "lblSamogłoski1"
        Me.lblSamogłoski1.Size = New System.Drawing.Size(226, 18)
        Me.lblSamogłoski1.TabIndex = 121
        Me.lblSamogłoski1.Text = "Wibracja samogłosek: Obecna "
        '
        'lblPseudoA0
        '
        Me.lblPseudoA0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA0.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA0.Location = New System.Drawing.Point(18, 129)
        Me.lblPseudoA0.Name = "lblPseudoA0"
        Me.lblPseudoA0.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA0.TabIndex = 26
        Me.lblPseudoA0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA23
        '
        Me.lblPseudoA23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA23.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA23.Location = New System.Drawing.Point(777, 129)
        Me.lblPseudoA23.Name = "lblPseudoA23"
        Me.lblPseudoA23.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA23.TabIndex = 25
        Me.lblPseudoA23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA22
        '
        Me.lblPseudoA22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA22.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA22.Location = New System.Drawing.Point(744, 129)
        Me.lblPseudoA22.Name = "lblPseudoA22"
        Me.lblPseudoA22.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA22.TabIndex = 24
        Me.lblPseudoA22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA21
        '
        Me.lblPseudoA21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA21.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA21.Location = New System.Drawing.Point(711, 129)
        Me.lblPseudoA21.Name = "lblPseudoA21"
        Me.lblPseudoA21.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA21.TabIndex = 23
        Me.lblPseudoA21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA20
        '
        Me.lblPseudoA20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA20.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA20.Location = New System.Drawing.Point(678, 129)
        Me.lblPseudoA20.Name = "lblPseudoA20"
        Me.lblPseudoA20.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA20.TabIndex = 22
        Me.lblPseudoA20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA19
        '
        Me.lblPseudoA19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA19.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA19.Location = New System.Drawing.Point(645, 129)
        Me.lblPseudoA19.Name = "lblPseudoA19"
        Me.lblPseudoA19.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA19.TabIndex = 21
        Me.lblPseudoA19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA18
        '
        Me.lblPseudoA18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA18.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA18.Location = New System.Drawing.Point(612, 129)
        Me.lblPseudoA18.Name = "lblPseudoA18"
        Me.lblPseudoA18.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA18.TabIndex = 20
        Me.lblPseudoA18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA17
        '
        Me.lblPseudoA17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA17.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA17.Location = New System.Drawing.Point(579, 129)
        Me.lblPseudoA17.Name = "lblPseudoA17"
        Me.lblPseudoA17.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA17.TabIndex = 19
        Me.lblPseudoA17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA16
        '
        Me.lblPseudoA16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA16.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA16.Location = New System.Drawing.Point(546, 129)
        Me.lblPseudoA16.Name = "lblPseudoA16"
        Me.lblPseudoA16.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA16.TabIndex = 18
        Me.lblPseudoA16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA15
        '
        Me.lblPseudoA15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA15.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA15.Location = New System.Drawing.Point(513, 129)
        Me.lblPseudoA15.Name = "lblPseudoA15"
        Me.lblPseudoA15.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA15.TabIndex = 17
        Me.lblPseudoA15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA14
        '
        Me.lblPseudoA14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA14.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA14.Location = New System.Drawing.Point(480, 129)
        Me.lblPseudoA14.Name = "lblPseudoA14"
        Me.lblPseudoA14.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA14.TabIndex = 16
        Me.lblPseudoA14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA13
        '
        Me.lblPseudoA13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA13.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA13.Location = New System.Drawing.Point(447, 129)
        Me.lblPseudoA13.Name = "lblPseudoA13"
        Me.lblPseudoA13.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA13.TabIndex = 15
        Me.lblPseudoA13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA12
        '
        Me.lblPseudoA12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA12.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA12.Location = New System.Drawing.Point(414, 129)
        Me.lblPseudoA12.Name = "lblPseudoA12"
        Me.lblPseudoA12.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA12.TabIndex = 14
        Me.lblPseudoA12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA11
        '
        Me.lblPseudoA11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA11.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA11.Location = New System.Drawing.Point(381, 129)
        Me.lblPseudoA11.Name = "lblPseudoA11"
        Me.lblPseudoA11.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA11.TabIndex = 13
        Me.lblPseudoA11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA10
        '
        Me.lblPseudoA10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA10.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA10.Location = New System.Drawing.Point(348, 129)
        Me.lblPseudoA10.Name = "lblPseudoA10"
        Me.lblPseudoA10.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA10.TabIndex = 12
        Me.lblPseudoA10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA9
        '
        Me.lblPseudoA9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA9.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA9.Location = New System.Drawing.Point(315, 129)
        Me.lblPseudoA9.Name = "lblPseudoA9"
        Me.lblPseudoA9.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA9.TabIndex = 11
        Me.lblPseudoA9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA8
        '
        Me.lblPseudoA8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA8.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA8.Location = New System.Drawing.Point(282, 129)
        Me.lblPseudoA8.Name = "lblPseudoA8"
        Me.lblPseudoA8.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA8.TabIndex = 10
        Me.lblPseudoA8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA7
        '
        Me.lblPseudoA7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA7.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA7.Location = New System.Drawing.Point(249, 129)
        Me.lblPseudoA7.Name = "lblPseudoA7"
        Me.lblPseudoA7.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA7.TabIndex = 9
        Me.lblPseudoA7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA6
        '
        Me.lblPseudoA6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA6.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA6.Location = New System.Drawing.Point(216, 129)
        Me.lblPseudoA6.Name = "lblPseudoA6"
        Me.lblPseudoA6.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA6.TabIndex = 8
        Me.lblPseudoA6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA5
        '
        Me.lblPseudoA5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA5.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA5.Location = New System.Drawing.Point(183, 129)
        Me.lblPseudoA5.Name = "lblPseudoA5"
        Me.lblPseudoA5.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA5.TabIndex = 7
        Me.lblPseudoA5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA4
        '
        Me.lblPseudoA4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA4.Location = New System.Drawing.Point(150, 129)
        Me.lblPseudoA4.Name = "lblPseudoA4"
        Me.lblPseudoA4.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA4.TabIndex = 6
        Me.lblPseudoA4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA3
        '
        Me.lblPseudoA3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA3.Location = New System.Drawing.Point(117, 129)
        Me.lblPseudoA3.Name = "lblPseudoA3"
        Me.lblPseudoA3.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA3.TabIndex = 5
        Me.lblPseudoA3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA2
        '
        Me.lblPseudoA2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA2.Location = New System.Drawing.Point(84, 129)
        Me.lblPseudoA2.Name = "lblPseudoA2"
        Me.lblPseudoA2.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA2.TabIndex = 4
        Me.lblPseudoA2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudoA1
        '
        Me.lblPseudoA1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudoA1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudoA1.Location = New System.Drawing.Point(51, 129)
        Me.lblPseudoA1.Name = "lblPseudoA1"
        Me.lblPseudoA1.Size = New System.Drawing.Size(31, 29)
        Me.lblPseudoA1.TabIndex = 3
        Me.lblPseudoA1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPseudo0
        '
        Me.lblPseudo0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPseudo0.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudo0.ForeColor = System.Drawing.Color.White
        Me.lblPseudo0.Location = New System.Drawing.Point(18, 35)
        Me.lblPseudo0.Name = "lblPseudo0"
        Me.lblPseudo0.Size = New System.Drawing.Size(33, 29)
        Me.lblPseudo0.TabIndex = 2
        Me.lblPseudo0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo1
        '
        Me.lblInfo1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblInfo1.Location = New System.Drawing.Point(11, 71)
        Me.lblInfo1.Name = "lblInfo1"
        Me.lblInfo1.Size = New System.Drawing.Size(910, 51)
        Me.lblInfo1.TabIndex = 1
        Me.lblInfo1.Text = resources.GetString("lblInfo1.Text")
        '
        'frmPodpis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Navy
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(990, 636)
        Me.Controls.Add(Me.fraPseudonim)
        Me.Controls.Add(Me.fraPodpis)
        Me.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmPodpis"
        Me.Text = "Podpis"
        Me.fraPodpis.ResumeLayout(False)
        Me.fraPodpis.PerformLayout()
        Me.fraPseudonim.ResumeLayout(False)
        Me.fraPseudonim.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
