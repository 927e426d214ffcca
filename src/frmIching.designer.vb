Partial Class frmIching
	Inherits System.Windows.Forms.Form

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIching))
        Me.lblPytanie = New System.Windows.Forms.Label()
        Me.txtPytanie = New System.Windows.Forms.TextBox()
        Me.panWynik = New System.Windows.Forms.Panel()
        Me.fraWynik4 = New System.Windows.Forms.GroupBox()
        Me.txtSuma4 = New System.Windows.Forms.TextBox()
        Me.txt11 = New System.Windows.Forms.TextBox()
        Me.txt10 = New System.Windows.Forms.TextBox()
        Me.txt9 = New System.Windows.Forms.TextBox()
        Me.fraWynik3 = New System.Windows.Forms.GroupBox()
        Me.txtSuma3 = New System.Windows.Forms.TextBox()
        Me.txt8 = New System.Windows.Forms.TextBox()
        Me.txt7 = New System.Windows.Forms.TextBox()
        Me.txt6 = New System.Windows.Forms.TextBox()
        Me.fraWynik2 = New System.Windows.Forms.GroupBox()
        Me.txtSuma2 = New System.Windows.Forms.TextBox()
        Me.txt5 = New System.Windows.Forms.TextBox()
        Me.txt4 = New System.Windows.Forms.TextBox()
        Me.txt3 = New System.Windows.Forms.TextBox()
        Me.fraWynik1 = New System.Windows.Forms.GroupBox()
        Me.txtSuma1 = New System.Windows.Forms.TextBox()
        Me.txt2 = New System.Windows.Forms.TextBox()
        Me.txt1 = New System.Windows.Forms.TextBox()
        Me.txt0 = New System.Windows.Forms.TextBox()
        Me.fraWynik6 = New System.Windows.Forms.GroupBox()
        Me.txtSuma6 = New System.Windows.Forms.TextBox()
        Me.txt16 = New System.Windows.Forms.TextBox()
        Me.txt15 = New System.Windows.Forms.TextBox()
        Me.txt17 = New System.Windows.Forms.TextBox()
        Me.fraWynik5 = New System.Windows.Forms.GroupBox()
        Me.txtSuma5 = New System.Windows.Forms.TextBox()
        Me.txt14 = New System.Windows.Forms.TextBox()
        Me.txt13 = New System.Windows.Forms.TextBox()
        Me.txt12 = New System.Windows.Forms.TextBox()
        Me.fraMoneta3 = New System.Windows.Forms.GroupBox()
        Me.optReszka3 = New System.Windows.Forms.RadioButton()
        Me.optOrzel3 = New System.Windows.Forms.RadioButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.fraMoneta1 = New System.Windows.Forms.GroupBox()
        Me.optReszka1 = New System.Windows.Forms.RadioButton()
        Me.optOrzel1 = New System.Windows.Forms.RadioButton()
        Me.panLodygi = New System.Windows.Forms.Panel()
        Me.fraLiczenie = New System.Windows.Forms.GroupBox()
        Me.txtBox1 = New System.Windows.Forms.TextBox()
        Me.txtSuma0 = New System.Windows.Forms.TextBox()
        Me.txtBox3 = New System.Windows.Forms.TextBox()
        Me.txtBox2 = New System.Windows.Forms.TextBox()
        Me.txtLodygi2 = New System.Windows.Forms.TextBox()
        Me.txtLodygi1 = New System.Windows.Forms.TextBox()
        Me.fraMoneta2 = New System.Windows.Forms.GroupBox()
        Me.optOrzel2 = New System.Windows.Forms.RadioButton()
        Me.optReszka2 = New System.Windows.Forms.RadioButton()
        Me.lblHex = New System.Windows.Forms.Label()
        Me.lblHeksagram = New System.Windows.Forms.Label()
        Me.panMonety = New System.Windows.Forms.Panel()
        Me.imgMoneta1 = New System.Windows.Forms.PictureBox()
        Me.imgMoneta0 = New System.Windows.Forms.PictureBox()
        Me.imgMoneta16 = New System.Windows.Forms.PictureBox()
        Me.imgMoneta17 = New System.Windows.Forms.PictureBox()
        Me.imgMoneta15 = New System.Windows.Forms.PictureBox()
        Me.imgMoneta2 = New System.Windows.Forms.PictureBox()
        Me.imgMoneta11 = New System.Windows.Forms.PictureBox()
        Me.imgMoneta14 = New System.Windows.Forms.PictureBox()
        Me.imgMoneta13 = New System.Windows.Forms.PictureBox()
        Me.imgMoneta12 = New System.Windows.Forms.PictureBox()
        Me.imgMoneta10 = New System.Windows.Forms.PictureBox()
        Me.imgMoneta9 = New System.Windows.Forms.PictureBox()
        Me.imgMoneta8 = New System.Windows.Forms.PictureBox()
        Me.imgMoneta7 = New System.Windows.Forms.PictureBox()
        Me.imgMoneta6 = New System.Windows.Forms.PictureBox()
        Me.imgMoneta5 = New System.Windows.Forms.PictureBox()
        Me.imgMoneta4 = New System.Windows.Forms.PictureBox()
        Me.imgMoneta3 = New System.Windows.Forms.PictureBox()
        Me.imgZegar = New System.Windows.Forms.PictureBox()
        Me.lblData = New System.Windows.Forms.Label()
        Me.txtInfo = New System.Windows.Forms.RichTextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.lblOpis = New System.Windows.Forms.Label()
        Me.lblPodtytuł = New System.Windows.Forms.Label()
        Me.imgLinia1 = New System.Windows.Forms.PictureBox()
        Me.imgLinia2 = New System.Windows.Forms.PictureBox()
        Me.imgLinia3 = New System.Windows.Forms.PictureBox()
        Me.imgLinia4 = New System.Windows.Forms.PictureBox()
        Me.imgLinia5 = New System.Windows.Forms.PictureBox()
        Me.imgLinia6 = New System.Windows.Forms.PictureBox()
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
        Me.lblHexPrzed = New System.Windows.Forms.Label()
        Me.lblHexPo = New System.Windows.Forms.Label()
        Me.lblZm = New System.Windows.Forms.Label()
        Me.panWynik.SuspendLayout()
        Me.fraWynik4.SuspendLayout()
        Me.fraWynik3.SuspendLayout()
        Me.fraWynik2.SuspendLayout()
        Me.fraWynik1.SuspendLayout()
        Me.fraWynik6.SuspendLayout()
        Me.fraWynik5.SuspendLayout()
        Me.fraMoneta3.SuspendLayout()
        Me.fraMoneta1.SuspendLayout()
        Me.panLodygi.SuspendLayout()
        Me.fraLiczenie.SuspendLayout()
        Me.fraMoneta2.SuspendLayout()
        Me.panMonety.SuspendLayout()
        CType(Me.imgMoneta1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMoneta0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMoneta16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMoneta17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMoneta15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMoneta2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMoneta11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMoneta14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMoneta13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMoneta12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMoneta10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMoneta9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMoneta8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMoneta7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMoneta6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMoneta5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMoneta4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMoneta3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgZegar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLinia6, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SuspendLayout()
        '
        'lblPytanie
        '
        Me.lblPytanie.AutoSize = True
        Me.lblPytanie.BackColor = System.Drawing.Color.Transparent
        Me.lblPytanie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPytanie.ForeColor = System.Drawing.Color.Black
        Me.lblPytanie.Location = New System.Drawing.Point(12, 9)
        Me.lblPytanie.Name = "lblPytanie"
        Me.lblPytanie.Size = New System.Drawing.Size(105, 18)
        Me.lblPytanie.TabIndex = 75
        Me.lblPytanie.Text = "Zadaj pytanie:"
        '
        'txtPytanie
        '
        Me.txtPytanie.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtPytanie.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPytanie.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPytanie.Location = New System.Drawing.Point(12, 33)
        Me.txtPytanie.MaxLength = 64
        Me.txtPytanie.Multiline = True
        Me.txtPytanie.Name = "txtPytanie"
        Me.txtPytanie.Size = New System.Drawing.Size(400, 25)
        Me.txtPytanie.TabIndex = 76
        '
        'panWynik
        '
        Me.panWynik.BackColor = System.Drawing.Color.Transparent
        Me.panWynik.Controls.Add(Me.fraWynik4)
        Me.panWynik.Controls.Add(Me.fraWynik3)
        Me.panWynik.Controls.Add(Me.fraWynik2)
        Me.panWynik.Controls.Add(Me.fraWynik1)
        Me.panWynik.Controls.Add(Me.fraWynik6)
        Me.panWynik.Controls.Add(Me.fraWynik5)
        Me.panWynik.Location = New System.Drawing.Point(410, 90)
        Me.panWynik.Name = "panWynik"
        Me.panWynik.Size = New System.Drawing.Size(365, 492)
        Me.panWynik.TabIndex = 73
        '
        'fraWynik4
        '
        Me.fraWynik4.Controls.Add(Me.txtSuma4)
        Me.fraWynik4.Controls.Add(Me.txt11)
        Me.fraWynik4.Controls.Add(Me.txt10)
        Me.fraWynik4.Controls.Add(Me.txt9)
        Me.fraWynik4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraWynik4.ForeColor = System.Drawing.Color.Black
        Me.fraWynik4.Location = New System.Drawing.Point(16, 169)
        Me.fraWynik4.Name = "fraWynik4"
        Me.fraWynik4.Size = New System.Drawing.Size(334, 60)
        Me.fraWynik4.TabIndex = 60
        Me.fraWynik4.TabStop = False
        Me.fraWynik4.Text = "Wynik 4"
        Me.fraWynik4.Visible = False
        '
        'txtSuma4
        '
        Me.txtSuma4.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txtSuma4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSuma4.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSuma4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSuma4.Location = New System.Drawing.Point(265, 20)
        Me.txtSuma4.Name = "txtSuma4"
        Me.txtSuma4.Size = New System.Drawing.Size(42, 32)
        Me.txtSuma4.TabIndex = 3
        Me.txtSuma4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt11
        '
        Me.txt11.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt11.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt11.Location = New System.Drawing.Point(170, 20)
        Me.txt11.Name = "txt11"
        Me.txt11.Size = New System.Drawing.Size(42, 32)
        Me.txt11.TabIndex = 2
        Me.txt11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt10
        '
        Me.txt10.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt10.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt10.Location = New System.Drawing.Point(96, 20)
        Me.txt10.Name = "txt10"
        Me.txt10.Size = New System.Drawing.Size(42, 32)
        Me.txt10.TabIndex = 1
        Me.txt10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt9
        '
        Me.txt9.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt9.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt9.Location = New System.Drawing.Point(22, 20)
        Me.txt9.Name = "txt9"
        Me.txt9.Size = New System.Drawing.Size(42, 32)
        Me.txt9.TabIndex = 0
        Me.txt9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fraWynik3
        '
        Me.fraWynik3.Controls.Add(Me.txtSuma3)
        Me.fraWynik3.Controls.Add(Me.txt8)
        Me.fraWynik3.Controls.Add(Me.txt7)
        Me.fraWynik3.Controls.Add(Me.txt6)
        Me.fraWynik3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraWynik3.ForeColor = System.Drawing.Color.Black
        Me.fraWynik3.Location = New System.Drawing.Point(16, 249)
        Me.fraWynik3.Name = "fraWynik3"
        Me.fraWynik3.Size = New System.Drawing.Size(334, 60)
        Me.fraWynik3.TabIndex = 59
        Me.fraWynik3.TabStop = False
        Me.fraWynik3.Text = "Wynik 3"
        Me.fraWynik3.Visible = False
        '
        'txtSuma3
        '
        Me.txtSuma3.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txtSuma3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSuma3.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSuma3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSuma3.Location = New System.Drawing.Point(264, 20)
        Me.txtSuma3.Name = "txtSuma3"
        Me.txtSuma3.Size = New System.Drawing.Size(42, 32)
        Me.txtSuma3.TabIndex = 3
        Me.txtSuma3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt8
        '
        Me.txt8.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt8.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt8.Location = New System.Drawing.Point(170, 20)
        Me.txt8.Name = "txt8"
        Me.txt8.Size = New System.Drawing.Size(42, 32)
        Me.txt8.TabIndex = 2
        Me.txt8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt7
        '
        Me.txt7.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt7.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt7.Location = New System.Drawing.Point(96, 20)
        Me.txt7.Name = "txt7"
        Me.txt7.Size = New System.Drawing.Size(42, 32)
        Me.txt7.TabIndex = 1
        Me.txt7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt6
        '
        Me.txt6.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt6.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt6.Location = New System.Drawing.Point(22, 20)
        Me.txt6.Name = "txt6"
        Me.txt6.Size = New System.Drawing.Size(42, 32)
        Me.txt6.TabIndex = 0
        Me.txt6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fraWynik2
        '
        Me.fraWynik2.Controls.Add(Me.txtSuma2)
        Me.fraWynik2.Controls.Add(Me.txt5)
        Me.fraWynik2.Controls.Add(Me.txt4)
        Me.fraWynik2.Controls.Add(Me.txt3)
        Me.fraWynik2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraWynik2.ForeColor = System.Drawing.Color.Black
        Me.fraWynik2.Location = New System.Drawing.Point(16, 329)
        Me.fraWynik2.Name = "fraWynik2"
        Me.fraWynik2.Size = New System.Drawing.Size(334, 60)
        Me.fraWynik2.TabIndex = 58
        Me.fraWynik2.TabStop = False
        Me.fraWynik2.Text = "Wynik 2"
        Me.fraWynik2.Visible = False
        '
        'txtSuma2
        '
        Me.txtSuma2.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txtSuma2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSuma2.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSuma2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSuma2.Location = New System.Drawing.Point(264, 20)
        Me.txtSuma2.Name = "txtSuma2"
        Me.txtSuma2.Size = New System.Drawing.Size(42, 32)
        Me.txtSuma2.TabIndex = 3
        Me.txtSuma2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt5
        '
        Me.txt5.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt5.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt5.Location = New System.Drawing.Point(170, 20)
        Me.txt5.Name = "txt5"
        Me.txt5.Size = New System.Drawing.Size(42, 32)
        Me.txt5.TabIndex = 2
        Me.txt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt4
        '
        Me.txt4.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt4.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt4.Location = New System.Drawing.Point(96, 20)
        Me.txt4.Name = "txt4"
        Me.txt4.Size = New System.Drawing.Size(42, 32)
        Me.txt4.TabIndex = 1
        Me.txt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt3
        '
        Me.txt3.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt3.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt3.Location = New System.Drawing.Point(22, 20)
        Me.txt3.Name = "txt3"
        Me.txt3.Size = New System.Drawing.Size(42, 32)
        Me.txt3.TabIndex = 0
        Me.txt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fraWynik1
        '
        Me.fraWynik1.Controls.Add(Me.txtSuma1)
        Me.fraWynik1.Controls.Add(Me.txt2)
        Me.fraWynik1.Controls.Add(Me.txt1)
        Me.fraWynik1.Controls.Add(Me.txt0)
        Me.fraWynik1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraWynik1.ForeColor = System.Drawing.Color.Black
        Me.fraWynik1.Location = New System.Drawing.Point(16, 409)
        Me.fraWynik1.Name = "fraWynik1"
        Me.fraWynik1.Size = New System.Drawing.Size(334, 60)
        Me.fraWynik1.TabIndex = 57
        Me.fraWynik1.TabStop = False
        Me.fraWynik1.Text = "Wynik 1"
        Me.fraWynik1.Visible = False
        '
        'txtSuma1
        '
        Me.txtSuma1.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txtSuma1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSuma1.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSuma1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSuma1.Location = New System.Drawing.Point(264, 20)
        Me.txtSuma1.Name = "txtSuma1"
        Me.txtSuma1.Size = New System.Drawing.Size(42, 32)
        Me.txtSuma1.TabIndex = 3
        Me.txtSuma1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt2
        '
        Me.txt2.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt2.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt2.Location = New System.Drawing.Point(170, 20)
        Me.txt2.Name = "txt2"
        Me.txt2.Size = New System.Drawing.Size(42, 32)
        Me.txt2.TabIndex = 2
        Me.txt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt1
        '
        Me.txt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt1.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt1.Location = New System.Drawing.Point(96, 20)
        Me.txt1.Name = "txt1"
        Me.txt1.Size = New System.Drawing.Size(42, 32)
        Me.txt1.TabIndex = 1
        Me.txt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt0
        '
        Me.txt0.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt0.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt0.Location = New System.Drawing.Point(22, 20)
        Me.txt0.Name = "txt0"
        Me.txt0.Size = New System.Drawing.Size(42, 32)
        Me.txt0.TabIndex = 0
        Me.txt0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fraWynik6
        '
        Me.fraWynik6.Controls.Add(Me.txtSuma6)
        Me.fraWynik6.Controls.Add(Me.txt16)
        Me.fraWynik6.Controls.Add(Me.txt15)
        Me.fraWynik6.Controls.Add(Me.txt17)
        Me.fraWynik6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraWynik6.ForeColor = System.Drawing.Color.Black
        Me.fraWynik6.Location = New System.Drawing.Point(16, 9)
        Me.fraWynik6.Name = "fraWynik6"
        Me.fraWynik6.Size = New System.Drawing.Size(334, 60)
        Me.fraWynik6.TabIndex = 58
        Me.fraWynik6.TabStop = False
        Me.fraWynik6.Text = "Wynik 6"
        Me.fraWynik6.Visible = False
        '
        'txtSuma6
        '
        Me.txtSuma6.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txtSuma6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSuma6.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSuma6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSuma6.Location = New System.Drawing.Point(264, 20)
        Me.txtSuma6.Name = "txtSuma6"
        Me.txtSuma6.Size = New System.Drawing.Size(43, 32)
        Me.txtSuma6.TabIndex = 3
        Me.txtSuma6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt16
        '
        Me.txt16.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt16.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt16.Location = New System.Drawing.Point(96, 20)
        Me.txt16.Name = "txt16"
        Me.txt16.Size = New System.Drawing.Size(42, 32)
        Me.txt16.TabIndex = 1
        Me.txt16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt15
        '
        Me.txt15.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt15.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt15.Location = New System.Drawing.Point(22, 20)
        Me.txt15.Name = "txt15"
        Me.txt15.Size = New System.Drawing.Size(42, 32)
        Me.txt15.TabIndex = 0
        Me.txt15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt17
        '
        Me.txt17.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt17.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt17.Location = New System.Drawing.Point(170, 20)
        Me.txt17.Name = "txt17"
        Me.txt17.Size = New System.Drawing.Size(42, 32)
        Me.txt17.TabIndex = 2
        Me.txt17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fraWynik5
        '
        Me.fraWynik5.Controls.Add(Me.txtSuma5)
        Me.fraWynik5.Controls.Add(Me.txt14)
        Me.fraWynik5.Controls.Add(Me.txt13)
        Me.fraWynik5.Controls.Add(Me.txt12)
        Me.fraWynik5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraWynik5.ForeColor = System.Drawing.Color.Black
        Me.fraWynik5.Location = New System.Drawing.Point(16, 89)
        Me.fraWynik5.Name = "fraWynik5"
        Me.fraWynik5.Size = New System.Drawing.Size(334, 60)
        Me.fraWynik5.TabIndex = 58
        Me.fraWynik5.TabStop = False
        Me.fraWynik5.Text = "Wynik 5"
        Me.fraWynik5.Visible = False
        '
        'txtSuma5
        '
        Me.txtSuma5.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txtSuma5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSuma5.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSuma5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSuma5.Location = New System.Drawing.Point(264, 20)
        Me.txtSuma5.Name = "txtSuma5"
        Me.txtSuma5.Size = New System.Drawing.Size(42, 32)
        Me.txtSuma5.TabIndex = 3
        Me.txtSuma5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt14
        '
        Me.txt14.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt14.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt14.Location = New System.Drawing.Point(170, 20)
        Me.txt14.Name = "txt14"
        Me.txt14.Size = New System.Drawing.Size(42, 32)
        Me.txt14.TabIndex = 2
        Me.txt14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt13
        '
        Me.txt13.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt13.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt13.Location = New System.Drawing.Point(96, 20)
        Me.txt13.Name = "txt13"
        Me.txt13.Size = New System.Drawing.Size(42, 32)
        Me.txt13.TabIndex = 1
        Me.txt13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt12
        '
        Me.txt12.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt12.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt12.Location = New System.Drawing.Point(22, 20)
        Me.txt12.Name = "txt12"
        Me.txt12.Size = New System.Drawing.Size(42, 32)
        Me.txt12.TabIndex = 0
        Me.txt12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fraMoneta3
        '
        Me.fraMoneta3.BackColor = System.Drawing.Color.Transparent
        Me.fraMoneta3.Controls.Add(Me.optReszka3)
        Me.fraMoneta3.Controls.Add(Me.optOrzel3)
        Me.fraMoneta3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraMoneta3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fraMoneta3.Location = New System.Drawing.Point(288, 72)
        Me.fraMoneta3.Name = "fraMoneta3"
        Me.fraMoneta3.Size = New System.Drawing.Size(120, 80)
        Me.fraMoneta3.TabIndex = 144
        Me.fraMoneta3.TabStop = False
        Me.fraMoneta3.Text = "Moneta 3"
        Me.fraMoneta3.Visible = False
        '
        'optReszka3
        '
        Me.optReszka3.Appearance = System.Windows.Forms.Appearance.Button
        Me.optReszka3.Checked = True
        Me.optReszka3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optReszka3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optReszka3.ForeColor = System.Drawing.Color.DarkRed
        Me.optReszka3.Location = New System.Drawing.Point(14, 46)
        Me.optReszka3.Name = "optReszka3"
        Me.optReszka3.Size = New System.Drawing.Size(92, 28)
        Me.optReszka3.TabIndex = 2
        Me.optReszka3.TabStop = True
        Me.optReszka3.Text = "Reszka"
        Me.optReszka3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optReszka3.UseVisualStyleBackColor = True
        '
        'optOrzel3
        '
        Me.optOrzel3.Appearance = System.Windows.Forms.Appearance.Button
        Me.optOrzel3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optOrzel3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optOrzel3.ForeColor = System.Drawing.Color.DarkRed
        Me.optOrzel3.Location = New System.Drawing.Point(14, 18)
        Me.optOrzel3.Name = "optOrzel3"
        Me.optOrzel3.Size = New System.Drawing.Size(92, 28)
        Me.optOrzel3.TabIndex = 1
        Me.optOrzel3.TabStop = True
        Me.optOrzel3.Text = "Orzeł"
        Me.optOrzel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optOrzel3.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 2000
        '
        'fraMoneta1
        '
        Me.fraMoneta1.BackColor = System.Drawing.Color.Transparent
        Me.fraMoneta1.Controls.Add(Me.optReszka1)
        Me.fraMoneta1.Controls.Add(Me.optOrzel1)
        Me.fraMoneta1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraMoneta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fraMoneta1.Location = New System.Drawing.Point(24, 72)
        Me.fraMoneta1.Name = "fraMoneta1"
        Me.fraMoneta1.Size = New System.Drawing.Size(120, 80)
        Me.fraMoneta1.TabIndex = 149
        Me.fraMoneta1.TabStop = False
        Me.fraMoneta1.Text = "Moneta 1"
        Me.fraMoneta1.Visible = False
        '
        'optReszka1
        '
        Me.optReszka1.Appearance = System.Windows.Forms.Appearance.Button
        Me.optReszka1.Checked = True
        Me.optReszka1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optReszka1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optReszka1.ForeColor = System.Drawing.Color.DarkRed
        Me.optReszka1.Location = New System.Drawing.Point(14, 46)
        Me.optReszka1.Name = "optReszka1"
        Me.optReszka1.Size = New System.Drawing.Size(92, 28)
        Me.optReszka1.TabIndex = 1
        Me.optReszka1.TabStop = True
        Me.optReszka1.Text = "Reszka"
        Me.optReszka1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optReszka1.UseVisualStyleBackColor = True
        '
        'optOrzel1
        '
        Me.optOrzel1.Appearance = System.Windows.Forms.Appearance.Button
        Me.optOrzel1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optOrzel1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optOrzel1.ForeColor = System.Drawing.Color.DarkRed
        Me.optOrzel1.Location = New System.Drawing.Point(14, 18)
        Me.optOrzel1.Name = "optOrzel1"
        Me.optOrzel1.Size = New System.Drawing.Size(92, 28)
        Me.optOrzel1.TabIndex = 0
        Me.optOrzel1.Text = "Orzeł"
        Me.optOrzel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optOrzel1.UseVisualStyleBackColor = True
        '
        'panLodygi
        '
        Me.panLodygi.BackColor = System.Drawing.Color.Transparent
        Me.panLodygi.Controls.Add(Me.fraLiczenie)
        Me.panLodygi.Controls.Add(Me.txtLodygi2)
        Me.panLodygi.Controls.Add(Me.txtLodygi1)
        Me.panLodygi.Location = New System.Drawing.Point(24, 97)
        Me.panLodygi.Name = "panLodygi"
        Me.panLodygi.Size = New System.Drawing.Size(379, 460)
        Me.panLodygi.TabIndex = 151
        '
        'fraLiczenie
        '
        Me.fraLiczenie.BackColor = System.Drawing.Color.Transparent
        Me.fraLiczenie.Controls.Add(Me.txtBox1)
        Me.fraLiczenie.Controls.Add(Me.txtSuma0)
        Me.fraLiczenie.Controls.Add(Me.txtBox3)
        Me.fraLiczenie.Controls.Add(Me.txtBox2)
        Me.fraLiczenie.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraLiczenie.ForeColor = System.Drawing.Color.Black
        Me.fraLiczenie.Location = New System.Drawing.Point(16, 397)
        Me.fraLiczenie.Name = "fraLiczenie"
        Me.fraLiczenie.Size = New System.Drawing.Size(350, 60)
        Me.fraLiczenie.TabIndex = 59
        Me.fraLiczenie.TabStop = False
        Me.fraLiczenie.Text = "Liczenie 1"
        Me.fraLiczenie.Visible = False
        '
        'txtBox1
        '
        Me.txtBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txtBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBox1.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBox1.ForeColor = System.Drawing.Color.DarkGreen
        Me.txtBox1.Location = New System.Drawing.Point(22, 20)
        Me.txtBox1.Name = "txtBox1"
        Me.txtBox1.ReadOnly = True
        Me.txtBox1.Size = New System.Drawing.Size(42, 32)
        Me.txtBox1.TabIndex = 0
        Me.txtBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSuma0
        '
        Me.txtSuma0.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txtSuma0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSuma0.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSuma0.ForeColor = System.Drawing.Color.DarkGreen
        Me.txtSuma0.Location = New System.Drawing.Point(264, 20)
        Me.txtSuma0.Name = "txtSuma0"
        Me.txtSuma0.Size = New System.Drawing.Size(42, 32)
        Me.txtSuma0.TabIndex = 3
        Me.txtSuma0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox3
        '
        Me.txtBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txtBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBox3.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBox3.ForeColor = System.Drawing.Color.DarkGreen
        Me.txtBox3.Location = New System.Drawing.Point(170, 20)
        Me.txtBox3.Name = "txtBox3"
        Me.txtBox3.Size = New System.Drawing.Size(42, 32)
        Me.txtBox3.TabIndex = 2
        Me.txtBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBox2
        '
        Me.txtBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txtBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBox2.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBox2.ForeColor = System.Drawing.Color.DarkGreen
        Me.txtBox2.Location = New System.Drawing.Point(96, 20)
        Me.txtBox2.Name = "txtBox2"
        Me.txtBox2.Size = New System.Drawing.Size(42, 32)
        Me.txtBox2.TabIndex = 1
        Me.txtBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLodygi2
        '
        Me.txtLodygi2.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txtLodygi2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLodygi2.Enabled = False
        Me.txtLodygi2.Font = New System.Drawing.Font("paleczki krwawnika", 51.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLodygi2.ForeColor = System.Drawing.Color.DarkGreen
        Me.txtLodygi2.Location = New System.Drawing.Point(16, 201)
        Me.txtLodygi2.Multiline = True
        Me.txtLodygi2.Name = "txtLodygi2"
        Me.txtLodygi2.Size = New System.Drawing.Size(350, 184)
        Me.txtLodygi2.TabIndex = 71
        Me.txtLodygi2.Visible = False
        '
        'txtLodygi1
        '
        Me.txtLodygi1.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txtLodygi1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLodygi1.Enabled = False
        Me.txtLodygi1.Font = New System.Drawing.Font("paleczki krwawnika", 51.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLodygi1.ForeColor = System.Drawing.Color.DarkGreen
        Me.txtLodygi1.Location = New System.Drawing.Point(16, 7)
        Me.txtLodygi1.Multiline = True
        Me.txtLodygi1.Name = "txtLodygi1"
        Me.txtLodygi1.Size = New System.Drawing.Size(350, 184)
        Me.txtLodygi1.TabIndex = 76
        Me.txtLodygi1.Visible = False
        '
        'fraMoneta2
        '
        Me.fraMoneta2.BackColor = System.Drawing.Color.Transparent
        Me.fraMoneta2.Controls.Add(Me.optOrzel2)
        Me.fraMoneta2.Controls.Add(Me.optReszka2)
        Me.fraMoneta2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraMoneta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fraMoneta2.Location = New System.Drawing.Point(156, 72)
        Me.fraMoneta2.Name = "fraMoneta2"
        Me.fraMoneta2.Size = New System.Drawing.Size(120, 80)
        Me.fraMoneta2.TabIndex = 150
        Me.fraMoneta2.TabStop = False
        Me.fraMoneta2.Text = "Moneta 2"
        Me.fraMoneta2.Visible = False
        '
        'optOrzel2
        '
        Me.optOrzel2.Appearance = System.Windows.Forms.Appearance.Button
        Me.optOrzel2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optOrzel2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optOrzel2.ForeColor = System.Drawing.Color.DarkRed
        Me.optOrzel2.Location = New System.Drawing.Point(14, 18)
        Me.optOrzel2.Name = "optOrzel2"
        Me.optOrzel2.Size = New System.Drawing.Size(92, 28)
        Me.optOrzel2.TabIndex = 1
        Me.optOrzel2.TabStop = True
        Me.optOrzel2.Text = "Orzeł"
        Me.optOrzel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optOrzel2.UseVisualStyleBackColor = True
        '
        'optReszka2
        '
        Me.optReszka2.Appearance = System.Windows.Forms.Appearance.Button
        Me.optReszka2.Checked = True
        Me.optReszka2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optReszka2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optReszka2.ForeColor = System.Drawing.Color.DarkRed
        Me.optReszka2.Location = New System.Drawing.Point(14, 46)
        Me.optReszka2.Name = "optReszka2"
        Me.optReszka2.Size = New System.Drawing.Size(92, 28)
        Me.optReszka2.TabIndex = 2
        Me.optReszka2.TabStop = True
        Me.optReszka2.Text = "Reszka"
        Me.optReszka2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optReszka2.UseVisualStyleBackColor = True
        '
        'lblHex
        '
        Me.lblHex.AutoSize = True
        Me.lblHex.BackColor = System.Drawing.Color.Transparent
        Me.lblHex.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblHex.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHex.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHex.Location = New System.Drawing.Point(430, 6)
        Me.lblHex.Name = "lblHex"
        Me.lblHex.Size = New System.Drawing.Size(67, 27)
        Me.lblHex.TabIndex = 152
        Me.lblHex.Text = "Hex. "
        Me.lblHex.Visible = False
        '
        'lblHeksagram
        '
        Me.lblHeksagram.AutoSize = True
        Me.lblHeksagram.BackColor = System.Drawing.Color.Transparent
        Me.lblHeksagram.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblHeksagram.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHeksagram.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHeksagram.Location = New System.Drawing.Point(580, 39)
        Me.lblHeksagram.Name = "lblHeksagram"
        Me.lblHeksagram.Size = New System.Drawing.Size(0, 27)
        Me.lblHeksagram.TabIndex = 153
        Me.lblHeksagram.Visible = False
        '
        'panMonety
        '
        Me.panMonety.BackColor = System.Drawing.Color.Transparent
        Me.panMonety.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.panMonety.Controls.Add(Me.imgMoneta1)
        Me.panMonety.Controls.Add(Me.imgMoneta0)
        Me.panMonety.Controls.Add(Me.imgMoneta16)
        Me.panMonety.Controls.Add(Me.imgMoneta17)
        Me.panMonety.Controls.Add(Me.imgMoneta15)
        Me.panMonety.Controls.Add(Me.imgMoneta2)
        Me.panMonety.Controls.Add(Me.imgMoneta11)
        Me.panMonety.Controls.Add(Me.imgMoneta14)
        Me.panMonety.Controls.Add(Me.imgMoneta13)
        Me.panMonety.Controls.Add(Me.imgMoneta12)
        Me.panMonety.Controls.Add(Me.imgMoneta10)
        Me.panMonety.Controls.Add(Me.imgMoneta9)
        Me.panMonety.Controls.Add(Me.imgMoneta8)
        Me.panMonety.Controls.Add(Me.imgMoneta7)
        Me.panMonety.Controls.Add(Me.imgMoneta6)
        Me.panMonety.Controls.Add(Me.imgMoneta5)
        Me.panMonety.Controls.Add(Me.imgMoneta4)
        Me.panMonety.Controls.Add(Me.imgMoneta3)
        Me.panMonety.Location = New System.Drawing.Point(7, 90)
        Me.panMonety.Name = "panMonety"
        Me.panMonety.Size = New System.Drawing.Size(397, 478)
        Me.panMonety.TabIndex = 154
        '
        'imgMoneta1
        '
        Me.imgMoneta1.BackColor = System.Drawing.Color.Transparent
        Me.imgMoneta1.InitialImage = Nothing
        Me.imgMoneta1.Location = New System.Drawing.Point(169, 405)
        Me.imgMoneta1.Name = "imgMoneta1"
        Me.imgMoneta1.Size = New System.Drawing.Size(64, 64)
        Me.imgMoneta1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgMoneta1.TabIndex = 64
        Me.imgMoneta1.TabStop = False
        Me.imgMoneta1.Visible = False
        '
        'imgMoneta0
        '
        Me.imgMoneta0.BackColor = System.Drawing.Color.Transparent
        Me.imgMoneta0.InitialImage = Nothing
        Me.imgMoneta0.Location = New System.Drawing.Point(64, 405)
        Me.imgMoneta0.Name = "imgMoneta0"
        Me.imgMoneta0.Size = New System.Drawing.Size(64, 65)
        Me.imgMoneta0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgMoneta0.TabIndex = 0
        Me.imgMoneta0.TabStop = False
        Me.imgMoneta0.Visible = False
        '
        'imgMoneta16
        '
        Me.imgMoneta16.InitialImage = Nothing
        Me.imgMoneta16.Location = New System.Drawing.Point(169, 15)
        Me.imgMoneta16.Name = "imgMoneta16"
        Me.imgMoneta16.Size = New System.Drawing.Size(64, 64)
        Me.imgMoneta16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgMoneta16.TabIndex = 16
        Me.imgMoneta16.TabStop = False
        Me.imgMoneta16.Visible = False
        '
        'imgMoneta17
        '
        Me.imgMoneta17.InitialImage = Nothing
        Me.imgMoneta17.Location = New System.Drawing.Point(274, 15)
        Me.imgMoneta17.Name = "imgMoneta17"
        Me.imgMoneta17.Size = New System.Drawing.Size(64, 64)
        Me.imgMoneta17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgMoneta17.TabIndex = 17
        Me.imgMoneta17.TabStop = False
        Me.imgMoneta17.Visible = False
        '
        'imgMoneta15
        '
        Me.imgMoneta15.InitialImage = Nothing
        Me.imgMoneta15.Location = New System.Drawing.Point(64, 15)
        Me.imgMoneta15.Name = "imgMoneta15"
        Me.imgMoneta15.Size = New System.Drawing.Size(64, 64)
        Me.imgMoneta15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgMoneta15.TabIndex = 15
        Me.imgMoneta15.TabStop = False
        Me.imgMoneta15.Visible = False
        '
        'imgMoneta2
        '
        Me.imgMoneta2.InitialImage = Nothing
        Me.imgMoneta2.Location = New System.Drawing.Point(274, 405)
        Me.imgMoneta2.Name = "imgMoneta2"
        Me.imgMoneta2.Size = New System.Drawing.Size(64, 64)
        Me.imgMoneta2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgMoneta2.TabIndex = 2
        Me.imgMoneta2.TabStop = False
        Me.imgMoneta2.Visible = False
        '
        'imgMoneta11
        '
        Me.imgMoneta11.InitialImage = Nothing
        Me.imgMoneta11.Location = New System.Drawing.Point(274, 171)
        Me.imgMoneta11.Name = "imgMoneta11"
        Me.imgMoneta11.Size = New System.Drawing.Size(64, 64)
        Me.imgMoneta11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgMoneta11.TabIndex = 63
        Me.imgMoneta11.TabStop = False
        Me.imgMoneta11.Visible = False
        '
        'imgMoneta14
        '
        Me.imgMoneta14.BackColor = System.Drawing.Color.Transparent
        Me.imgMoneta14.InitialImage = Nothing
        Me.imgMoneta14.Location = New System.Drawing.Point(274, 93)
        Me.imgMoneta14.Name = "imgMoneta14"
        Me.imgMoneta14.Size = New System.Drawing.Size(64, 64)
        Me.imgMoneta14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgMoneta14.TabIndex = 14
        Me.imgMoneta14.TabStop = False
        Me.imgMoneta14.Visible = False
        '
        'imgMoneta13
        '
        Me.imgMoneta13.InitialImage = Nothing
        Me.imgMoneta13.Location = New System.Drawing.Point(169, 93)
        Me.imgMoneta13.Name = "imgMoneta13"
        Me.imgMoneta13.Size = New System.Drawing.Size(64, 64)
        Me.imgMoneta13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgMoneta13.TabIndex = 13
        Me.imgMoneta13.TabStop = False
        Me.imgMoneta13.Visible = False
        '
        'imgMoneta12
        '
        Me.imgMoneta12.InitialImage = Nothing
        Me.imgMoneta12.Location = New System.Drawing.Point(64, 93)
        Me.imgMoneta12.Name = "imgMoneta12"
        Me.imgMoneta12.Size = New System.Drawing.Size(64, 64)
        Me.imgMoneta12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgMoneta12.TabIndex = 12
        Me.imgMoneta12.TabStop = False
        Me.imgMoneta12.Visible = False
        '
        'imgMoneta10
        '
        Me.imgMoneta10.InitialImage = Nothing
        Me.imgMoneta10.Location = New System.Drawing.Point(169, 171)
        Me.imgMoneta10.Name = "imgMoneta10"
        Me.imgMoneta10.Size = New System.Drawing.Size(64, 64)
        Me.imgMoneta10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgMoneta10.TabIndex = 10
        Me.imgMoneta10.TabStop = False
        Me.imgMoneta10.Visible = False
        '
        'imgMoneta9
        '
        Me.imgMoneta9.InitialImage = Nothing
        Me.imgMoneta9.Location = New System.Drawing.Point(64, 171)
        Me.imgMoneta9.Name = "imgMoneta9"
        Me.imgMoneta9.Size = New System.Drawing.Size(64, 64)
        Me.imgMoneta9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgMoneta9.TabIndex = 9
        Me.imgMoneta9.TabStop = False
        Me.imgMoneta9.Visible = False
        '
        'imgMoneta8
        '
        Me.imgMoneta8.InitialImage = Nothing
        Me.imgMoneta8.Location = New System.Drawing.Point(274, 249)
        Me.imgMoneta8.Name = "imgMoneta8"
        Me.imgMoneta8.Size = New System.Drawing.Size(64, 64)
        Me.imgMoneta8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgMoneta8.TabIndex = 8
        Me.imgMoneta8.TabStop = False
        Me.imgMoneta8.Visible = False
        '
        'imgMoneta7
        '
        Me.imgMoneta7.InitialImage = Nothing
        Me.imgMoneta7.Location = New System.Drawing.Point(169, 249)
        Me.imgMoneta7.Name = "imgMoneta7"
        Me.imgMoneta7.Size = New System.Drawing.Size(64, 64)
        Me.imgMoneta7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgMoneta7.TabIndex = 7
        Me.imgMoneta7.TabStop = False
        Me.imgMoneta7.Visible = False
        '
        'imgMoneta6
        '
        Me.imgMoneta6.InitialImage = Nothing
        Me.imgMoneta6.Location = New System.Drawing.Point(64, 249)
        Me.imgMoneta6.Name = "imgMoneta6"
        Me.imgMoneta6.Size = New System.Drawing.Size(64, 64)
        Me.imgMoneta6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgMoneta6.TabIndex = 6
        Me.imgMoneta6.TabStop = False
        Me.imgMoneta6.Visible = False
        '
        'imgMoneta5
        '
        Me.imgMoneta5.InitialImage = Nothing
        Me.imgMoneta5.Location = New System.Drawing.Point(274, 327)
        Me.imgMoneta5.Name = "imgMoneta5"
        Me.imgMoneta5.Size = New System.Drawing.Size(64, 64)
        Me.imgMoneta5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgMoneta5.TabIndex = 5
        Me.imgMoneta5.TabStop = False
        Me.imgMoneta5.Visible = False
        '
        'imgMoneta4
        '
        Me.imgMoneta4.InitialImage = Nothing
        Me.imgMoneta4.Location = New System.Drawing.Point(169, 327)
        Me.imgMoneta4.Name = "imgMoneta4"
        Me.imgMoneta4.Size = New System.Drawing.Size(64, 64)
        Me.imgMoneta4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgMoneta4.TabIndex = 4
        Me.imgMoneta4.TabStop = False
        Me.imgMoneta4.Visible = False
        '
        'imgMoneta3
        '
        Me.imgMoneta3.InitialImage = Nothing
        Me.imgMoneta3.Location = New System.Drawing.Point(64, 327)
        Me.imgMoneta3.Name = "imgMoneta3"
        Me.imgMoneta3.Size = New System.Drawing.Size(64, 64)
        Me.imgMoneta3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgMoneta3.TabIndex = 3
        Me.imgMoneta3.TabStop = False
        Me.imgMoneta3.Visible = False
        '
        'imgZegar
        '
        Me.imgZegar.BackColor = System.Drawing.Color.Transparent
        Me.imgZegar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgZegar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgZegar.Image = CType(resources.GetObject("imgZegar.Image"), System.Drawing.Image)
        Me.imgZegar.Location = New System.Drawing.Point(82, 112)
        Me.imgZegar.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.imgZegar.Name = "imgZegar"
        Me.imgZegar.Size = New System.Drawing.Size(420, 420)
        Me.imgZegar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgZegar.TabIndex = 156
        Me.imgZegar.TabStop = False
        Me.imgZegar.Visible = False
        '
        'lblData
        '
        Me.lblData.AutoSize = True
        Me.lblData.BackColor = System.Drawing.Color.Transparent
        Me.lblData.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblData.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblData.Location = New System.Drawing.Point(130, 75)
        Me.lblData.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblData.Name = "lblData"
        Me.lblData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblData.Size = New System.Drawing.Size(0, 27)
        Me.lblData.TabIndex = 157
        Me.lblData.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtInfo
        '
        Me.txtInfo.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtInfo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInfo.Location = New System.Drawing.Point(12, 19)
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.ReadOnly = True
        Me.txtInfo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtInfo.Size = New System.Drawing.Size(427, 47)
        Me.txtInfo.TabIndex = 158
        Me.txtInfo.Text = ""
        Me.txtInfo.Visible = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdOK.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdOK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdOK.Location = New System.Drawing.Point(557, 33)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(191, 25)
        Me.cmdOK.TabIndex = 159
        Me.cmdOK.Text = "Zatwierdź pytanie"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'lblOpis
        '
        Me.lblOpis.BackColor = System.Drawing.Color.Transparent
        Me.lblOpis.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblOpis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOpis.Location = New System.Drawing.Point(570, 110)
        Me.lblOpis.Name = "lblOpis"
        Me.lblOpis.Size = New System.Drawing.Size(344, 472)
        Me.lblOpis.TabIndex = 163
        Me.lblOpis.Visible = False
        '
        'lblPodtytuł
        '
        Me.lblPodtytuł.BackColor = System.Drawing.Color.Transparent
        Me.lblPodtytuł.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodtytuł.ForeColor = System.Drawing.Color.Black
        Me.lblPodtytuł.Location = New System.Drawing.Point(35, 35)
        Me.lblPodtytuł.Name = "lblPodtytuł"
        Me.lblPodtytuł.Size = New System.Drawing.Size(420, 29)
        Me.lblPodtytuł.TabIndex = 189
        Me.lblPodtytuł.Text = "ANALIZA DYWINACJI"
        Me.lblPodtytuł.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPodtytuł.Visible = False
        '
        'imgLinia1
        '
        Me.imgLinia1.Location = New System.Drawing.Point(795, 525)
        Me.imgLinia1.Name = "imgLinia1"
        Me.imgLinia1.Size = New System.Drawing.Size(164, 21)
        Me.imgLinia1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia1.TabIndex = 190
        Me.imgLinia1.TabStop = False
        '
        'imgLinia2
        '
        Me.imgLinia2.Location = New System.Drawing.Point(795, 435)
        Me.imgLinia2.Name = "imgLinia2"
        Me.imgLinia2.Size = New System.Drawing.Size(164, 21)
        Me.imgLinia2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia2.TabIndex = 191
        Me.imgLinia2.TabStop = False
        '
        'imgLinia3
        '
        Me.imgLinia3.Location = New System.Drawing.Point(795, 365)
        Me.imgLinia3.Name = "imgLinia3"
        Me.imgLinia3.Size = New System.Drawing.Size(164, 21)
        Me.imgLinia3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia3.TabIndex = 192
        Me.imgLinia3.TabStop = False
        '
        'imgLinia4
        '
        Me.imgLinia4.Location = New System.Drawing.Point(795, 285)
        Me.imgLinia4.Name = "imgLinia4"
        Me.imgLinia4.Size = New System.Drawing.Size(164, 21)
        Me.imgLinia4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia4.TabIndex = 193
        Me.imgLinia4.TabStop = False
        '
        'imgLinia5
        '
        Me.imgLinia5.Location = New System.Drawing.Point(795, 205)
        Me.imgLinia5.Name = "imgLinia5"
        Me.imgLinia5.Size = New System.Drawing.Size(164, 21)
        Me.imgLinia5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia5.TabIndex = 194
        Me.imgLinia5.TabStop = False
        '
        'imgLinia6
        '
        Me.imgLinia6.Location = New System.Drawing.Point(795, 125)
        Me.imgLinia6.Name = "imgLinia6"
        Me.imgLinia6.Size = New System.Drawing.Size(164, 21)
        Me.imgLinia6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia6.TabIndex = 195
        Me.imgLinia6.TabStop = False
        '
        'imgLinia1Po
        '
        Me.imgLinia1Po.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia1Po.Location = New System.Drawing.Point(880, 77)
        Me.imgLinia1Po.Name = "imgLinia1Po"
        Me.imgLinia1Po.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia1Po.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia1Po.TabIndex = 207
        Me.imgLinia1Po.TabStop = False
        '
        'imgLinia2Po
        '
        Me.imgLinia2Po.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia2Po.Location = New System.Drawing.Point(880, 65)
        Me.imgLinia2Po.Name = "imgLinia2Po"
        Me.imgLinia2Po.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia2Po.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia2Po.TabIndex = 206
        Me.imgLinia2Po.TabStop = False
        '
        'imgLinia3Po
        '
        Me.imgLinia3Po.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia3Po.Location = New System.Drawing.Point(880, 53)
        Me.imgLinia3Po.Name = "imgLinia3Po"
        Me.imgLinia3Po.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia3Po.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia3Po.TabIndex = 205
        Me.imgLinia3Po.TabStop = False
        '
        'imgLinia4Po
        '
        Me.imgLinia4Po.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia4Po.Location = New System.Drawing.Point(880, 41)
        Me.imgLinia4Po.Name = "imgLinia4Po"
        Me.imgLinia4Po.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia4Po.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia4Po.TabIndex = 204
        Me.imgLinia4Po.TabStop = False
        '
        'imgLinia5Po
        '
        Me.imgLinia5Po.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia5Po.Location = New System.Drawing.Point(880, 29)
        Me.imgLinia5Po.Name = "imgLinia5Po"
        Me.imgLinia5Po.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia5Po.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia5Po.TabIndex = 203
        Me.imgLinia5Po.TabStop = False
        '
        'imgLinia6Po
        '
        Me.imgLinia6Po.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia6Po.Location = New System.Drawing.Point(880, 17)
        Me.imgLinia6Po.Name = "imgLinia6Po"
        Me.imgLinia6Po.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia6Po.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia6Po.TabIndex = 202
        Me.imgLinia6Po.TabStop = False
        '
        'imgLinia1Przed
        '
        Me.imgLinia1Przed.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia1Przed.Location = New System.Drawing.Point(776, 77)
        Me.imgLinia1Przed.Name = "imgLinia1Przed"
        Me.imgLinia1Przed.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia1Przed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia1Przed.TabIndex = 201
        Me.imgLinia1Przed.TabStop = False
        '
        'imgLinia2Przed
        '
        Me.imgLinia2Przed.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia2Przed.Location = New System.Drawing.Point(776, 65)
        Me.imgLinia2Przed.Name = "imgLinia2Przed"
        Me.imgLinia2Przed.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia2Przed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia2Przed.TabIndex = 200
        Me.imgLinia2Przed.TabStop = False
        '
        'imgLinia3Przed
        '
        Me.imgLinia3Przed.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia3Przed.Location = New System.Drawing.Point(776, 53)
        Me.imgLinia3Przed.Name = "imgLinia3Przed"
        Me.imgLinia3Przed.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia3Przed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia3Przed.TabIndex = 199
        Me.imgLinia3Przed.TabStop = False
        '
        'imgLinia4Przed
        '
        Me.imgLinia4Przed.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia4Przed.Location = New System.Drawing.Point(776, 41)
        Me.imgLinia4Przed.Name = "imgLinia4Przed"
        Me.imgLinia4Przed.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia4Przed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia4Przed.TabIndex = 198
        Me.imgLinia4Przed.TabStop = False
        '
        'imgLinia5Przed
        '
        Me.imgLinia5Przed.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia5Przed.Location = New System.Drawing.Point(776, 29)
        Me.imgLinia5Przed.Name = "imgLinia5Przed"
        Me.imgLinia5Przed.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia5Przed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia5Przed.TabIndex = 197
        Me.imgLinia5Przed.TabStop = False
        '
        'imgLinia6Przed
        '
        Me.imgLinia6Przed.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.imgLinia6Przed.Location = New System.Drawing.Point(776, 17)
        Me.imgLinia6Przed.Name = "imgLinia6Przed"
        Me.imgLinia6Przed.Size = New System.Drawing.Size(98, 12)
        Me.imgLinia6Przed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLinia6Przed.TabIndex = 196
        Me.imgLinia6Przed.TabStop = False
        '
        'lblHexPrzed
        '
        Me.lblHexPrzed.AutoSize = True
        Me.lblHexPrzed.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.lblHexPrzed.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblHexPrzed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHexPrzed.Location = New System.Drawing.Point(794, 90)
        Me.lblHexPrzed.Name = "lblHexPrzed"
        Me.lblHexPrzed.Size = New System.Drawing.Size(39, 23)
        Me.lblHexPrzed.TabIndex = 208
        Me.lblHexPrzed.Text = "Hex"
        Me.lblHexPrzed.Visible = False
        '
        'lblHexPo
        '
        Me.lblHexPo.AutoSize = True
        Me.lblHexPo.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.lblHexPo.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblHexPo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHexPo.Location = New System.Drawing.Point(898, 90)
        Me.lblHexPo.Name = "lblHexPo"
        Me.lblHexPo.Size = New System.Drawing.Size(39, 23)
        Me.lblHexPo.TabIndex = 209
        Me.lblHexPo.Text = "Hex"
        Me.lblHexPo.Visible = False
        '
        'lblZm
        '
        Me.lblZm.AutoSize = True
        Me.lblZm.BackColor = System.Drawing.Color.Transparent
        Me.lblZm.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblZm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblZm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblZm.Location = New System.Drawing.Point(508, 60)
        Me.lblZm.Name = "lblZm"
        Me.lblZm.Size = New System.Drawing.Size(39, 18)
        Me.lblZm.TabIndex = 210
        Me.lblZm.Text = "l.zm."
        Me.lblZm.Visible = False
        '
        'frmIching
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(990, 609)
        Me.Controls.Add(Me.txtPytanie)
        Me.Controls.Add(Me.lblOpis)
        Me.Controls.Add(Me.panLodygi)
        Me.Controls.Add(Me.lblZm)
        Me.Controls.Add(Me.lblHexPo)
        Me.Controls.Add(Me.lblHexPrzed)
        Me.Controls.Add(Me.imgLinia1Po)
        Me.Controls.Add(Me.imgLinia2Po)
        Me.Controls.Add(Me.imgLinia3Po)
        Me.Controls.Add(Me.imgLinia4Po)
        Me.Controls.Add(Me.imgLinia5Po)
        Me.Controls.Add(Me.imgLinia6Po)
        Me.Controls.Add(Me.lblPodtytuł)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lblData)
        Me.Controls.Add(Me.lblHeksagram)
        Me.Controls.Add(Me.lblHex)
        Me.Controls.Add(Me.lblPytanie)
        Me.Controls.Add(Me.fraMoneta1)
        Me.Controls.Add(Me.fraMoneta2)
        Me.Controls.Add(Me.fraMoneta3)
        Me.Controls.Add(Me.imgLinia5)
        Me.Controls.Add(Me.imgLinia4)
        Me.Controls.Add(Me.imgLinia3)
        Me.Controls.Add(Me.imgLinia2)
        Me.Controls.Add(Me.imgLinia1)
        Me.Controls.Add(Me.imgLinia6)
        Me.Controls.Add(Me.imgLinia1Przed)
        Me.Controls.Add(Me.imgLinia2Przed)
        Me.Controls.Add(Me.imgLinia3Przed)
        Me.Controls.Add(Me.imgLinia4Przed)
        Me.Controls.Add(Me.imgLinia5Przed)
        Me.Controls.Add(Me.imgLinia6Przed)
        Me.Controls.Add(Me.txtInfo)
        Me.Controls.Add(Me.imgZegar)
        Me.Controls.Add(Me.panWynik)
        Me.Controls.Add(Me.panMonety)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIching"
        Me.Text = "Yi JIng"
        Me.panWynik.ResumeLayout(False)
        Me.fraWynik4.ResumeLayout(False)
        Me.fraWynik4.PerformLayout()
        Me.fraWynik3.ResumeLayout(False)
        Me.fraWynik3.PerformLayout()
        Me.fraWynik2.ResumeLayout(False)
        Me.fraWynik2.PerformLayout()
        Me.fraWynik1.ResumeLayout(False)
        Me.fraWynik1.PerformLayout()
        Me.fraWynik6.ResumeLayout(False)
        Me.fraWynik6.PerformLayout()
        Me.fraWynik5.ResumeLayout(False)
        Me.fraWynik5.PerformLayout()
        Me.fraMoneta3.ResumeLayout(False)
        Me.fraMoneta1.ResumeLayout(False)
        Me.panLodygi.ResumeLayout(False)
        Me.panLodygi.PerformLayout()
        Me.fraLiczenie.ResumeLayout(False)
        Me.fraLiczenie.PerformLayout()
        Me.fraMoneta2.ResumeLayout(False)
        Me.panMonety.ResumeLayout(False)
        CType(Me.imgMoneta1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMoneta0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMoneta16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMoneta17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMoneta15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMoneta2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMoneta11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMoneta14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMoneta13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMoneta12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMoneta10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMoneta9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMoneta8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMoneta7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMoneta6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMoneta5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMoneta4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMoneta3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgZegar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLinia1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLinia2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLinia3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLinia4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLinia5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLinia6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLinia1Po, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLinia2Po, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLinia3Po, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLinia4Po, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLinia5Po, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLinia6Po, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLinia1Przed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLinia2Przed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLinia3Przed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLinia4Przed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLinia5Przed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLinia6Przed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
