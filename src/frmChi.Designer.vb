Partial Class frmChi
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChi))
        Me.fraChi = New System.Windows.Forms.GroupBox()
        Me.txt9 = New System.Windows.Forms.TextBox()
        Me.txt8 = New System.Windows.Forms.TextBox()
        Me.txt7 = New System.Windows.Forms.TextBox()
        Me.txt6 = New System.Windows.Forms.TextBox()
        Me.txt5 = New System.Windows.Forms.TextBox()
        Me.txt4 = New System.Windows.Forms.TextBox()
        Me.txt3 = New System.Windows.Forms.TextBox()
        Me.txt2 = New System.Windows.Forms.TextBox()
        Me.txt1 = New System.Windows.Forms.TextBox()
        Me.txtDataUrodzenia = New System.Windows.Forms.DateTimePicker()
        Me.lblDataUrodzenia = New System.Windows.Forms.Label()
        Me.lblChi = New System.Windows.Forms.Label()
        Me.txtPłeć = New System.Windows.Forms.DomainUpDown()
        Me.lblDataTranzytu = New System.Windows.Forms.Label()
        Me.txtDataTranzytu = New System.Windows.Forms.DateTimePicker()
        Me.lblPłeć = New System.Windows.Forms.Label()
        Me.txtChiRok = New System.Windows.Forms.TextBox()
        Me.lblDom = New System.Windows.Forms.Label()
        Me.panChi = New System.Windows.Forms.Panel()
        Me.lblMiesiacTranzytu = New System.Windows.Forms.Label()
        Me.lblRokTranzytu = New System.Windows.Forms.Label()
        Me.lblRokUrodzenia = New System.Windows.Forms.Label()
        Me.lblMiesiacUrodzenia = New System.Windows.Forms.Label()
        Me.fra8 = New System.Windows.Forms.GroupBox()
        Me.txt89 = New System.Windows.Forms.TextBox()
        Me.txt88 = New System.Windows.Forms.TextBox()
        Me.txt87 = New System.Windows.Forms.TextBox()
        Me.txt86 = New System.Windows.Forms.TextBox()
        Me.txt85 = New System.Windows.Forms.TextBox()
        Me.txt84 = New System.Windows.Forms.TextBox()
        Me.txt83 = New System.Windows.Forms.TextBox()
        Me.txt82 = New System.Windows.Forms.TextBox()
        Me.txt81 = New System.Windows.Forms.TextBox()
        Me.fra7 = New System.Windows.Forms.GroupBox()
        Me.txt79 = New System.Windows.Forms.TextBox()
        Me.txt78 = New System.Windows.Forms.TextBox()
        Me.txt77 = New System.Windows.Forms.TextBox()
        Me.txt76 = New System.Windows.Forms.TextBox()
        Me.txt75 = New System.Windows.Forms.TextBox()
        Me.txt74 = New System.Windows.Forms.TextBox()
        Me.txt73 = New System.Windows.Forms.TextBox()
        Me.txt72 = New System.Windows.Forms.TextBox()
        Me.txt71 = New System.Windows.Forms.TextBox()
        Me.fra6 = New System.Windows.Forms.GroupBox()
        Me.txt69 = New System.Windows.Forms.TextBox()
        Me.txt68 = New System.Windows.Forms.TextBox()
        Me.txt67 = New System.Windows.Forms.TextBox()
        Me.txt66 = New System.Windows.Forms.TextBox()
        Me.txt65 = New System.Windows.Forms.TextBox()
        Me.txt64 = New System.Windows.Forms.TextBox()
        Me.txt63 = New System.Windows.Forms.TextBox()
        Me.txt62 = New System.Windows.Forms.TextBox()
        Me.txt61 = New System.Windows.Forms.TextBox()
        Me.fra5 = New System.Windows.Forms.GroupBox()
        Me.txt59 = New System.Windows.Forms.TextBox()
        Me.txt58 = New System.Windows.Forms.TextBox()
        Me.txt57 = New System.Windows.Forms.TextBox()
        Me.txt56 = New System.Windows.Forms.TextBox()
        Me.txt55 = New System.Windows.Forms.TextBox()
        Me.txt54 = New System.Windows.Forms.TextBox()
        Me.txt53 = New System.Windows.Forms.TextBox()
        Me.txt52 = New System.Windows.Forms.TextBox()
        Me.txt51 = New System.Windows.Forms.TextBox()
        Me.fra4 = New System.Windows.Forms.GroupBox()
        Me.txt49 = New System.Windows.Forms.TextBox()
        Me.txt48 = New System.Windows.Forms.TextBox()
        Me.txt47 = New System.Windows.Forms.TextBox()
        Me.txt46 = New System.Windows.Forms.TextBox()
        Me.txt45 = New System.Windows.Forms.TextBox()
        Me.txt44 = New System.Windows.Forms.TextBox()
        Me.txt43 = New System.Windows.Forms.TextBox()
        Me.txt42 = New System.Windows.Forms.TextBox()
        Me.txt41 = New System.Windows.Forms.TextBox()
        Me.fra3 = New System.Windows.Forms.GroupBox()
        Me.txt39 = New System.Windows.Forms.TextBox()
        Me.txt38 = New System.Windows.Forms.TextBox()
        Me.txt37 = New System.Windows.Forms.TextBox()
        Me.txt36 = New System.Windows.Forms.TextBox()
        Me.txt35 = New System.Windows.Forms.TextBox()
        Me.txt34 = New System.Windows.Forms.TextBox()
        Me.txt33 = New System.Windows.Forms.TextBox()
        Me.txt32 = New System.Windows.Forms.TextBox()
        Me.txt31 = New System.Windows.Forms.TextBox()
        Me.fra2 = New System.Windows.Forms.GroupBox()
        Me.txt29 = New System.Windows.Forms.TextBox()
        Me.txt28 = New System.Windows.Forms.TextBox()
        Me.txt27 = New System.Windows.Forms.TextBox()
        Me.txt26 = New System.Windows.Forms.TextBox()
        Me.txt25 = New System.Windows.Forms.TextBox()
        Me.txt24 = New System.Windows.Forms.TextBox()
        Me.txt23 = New System.Windows.Forms.TextBox()
        Me.txt22 = New System.Windows.Forms.TextBox()
        Me.txt21 = New System.Windows.Forms.TextBox()
        Me.fra1 = New System.Windows.Forms.GroupBox()
        Me.txt19 = New System.Windows.Forms.TextBox()
        Me.txt18 = New System.Windows.Forms.TextBox()
        Me.txt17 = New System.Windows.Forms.TextBox()
        Me.txt16 = New System.Windows.Forms.TextBox()
        Me.txt15 = New System.Windows.Forms.TextBox()
        Me.txt14 = New System.Windows.Forms.TextBox()
        Me.txt13 = New System.Windows.Forms.TextBox()
        Me.txt12 = New System.Windows.Forms.TextBox()
        Me.txt11 = New System.Windows.Forms.TextBox()
        Me.lblMT = New System.Windows.Forms.Label()
        Me.lblRT = New System.Windows.Forms.Label()
        Me.lblMU = New System.Windows.Forms.Label()
        Me.lblRU = New System.Windows.Forms.Label()
        Me.picChi = New System.Windows.Forms.PictureBox()
        Me.lblPodtytuł = New System.Windows.Forms.Label()
        Me.txtChiMiesiac = New System.Windows.Forms.TextBox()
        Me.txtChiDom = New System.Windows.Forms.TextBox()
        Me.lblChiDom = New System.Windows.Forms.Label()
        Me.lblChiMiesiac = New System.Windows.Forms.Label()
        Me.lblChiRok = New System.Windows.Forms.Label()
        Me.fraChi.SuspendLayout()
        Me.panChi.SuspendLayout()
        Me.fra8.SuspendLayout()
        Me.fra7.SuspendLayout()
        Me.fra6.SuspendLayout()
        Me.fra5.SuspendLayout()
        Me.fra4.SuspendLayout()
        Me.fra3.SuspendLayout()
        Me.fra2.SuspendLayout()
        Me.fra1.SuspendLayout()
        CType(Me.picChi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraChi
        '
        Me.fraChi.BackColor = System.Drawing.Color.Transparent
        Me.fraChi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.fraChi.Controls.Add(Me.txt9)
        Me.fraChi.Controls.Add(Me.txt8)
        Me.fraChi.Controls.Add(Me.txt7)
        Me.fraChi.Controls.Add(Me.txt6)
        Me.fraChi.Controls.Add(Me.txt5)
        Me.fraChi.Controls.Add(Me.txt4)
        Me.fraChi.Controls.Add(Me.txt3)
        Me.fraChi.Controls.Add(Me.txt2)
        Me.fraChi.Controls.Add(Me.txt1)
        Me.fraChi.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraChi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fraChi.Location = New System.Drawing.Point(398, 62)
        Me.fraChi.Margin = New System.Windows.Forms.Padding(0)
        Me.fraChi.Name = "fraChi"
        Me.fraChi.Size = New System.Drawing.Size(125, 143)
        Me.fraChi.TabIndex = 2
        Me.fraChi.TabStop = False
        '
        'txt9
        '
        Me.txt9.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt9.Enabled = False
        Me.txt9.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt9.Location = New System.Drawing.Point(80, 92)
        Me.txt9.MaxLength = 1
        Me.txt9.Name = "txt9"
        Me.txt9.ReadOnly = True
        Me.txt9.Size = New System.Drawing.Size(37, 37)
        Me.txt9.TabIndex = 8
        Me.txt9.TabStop = False
        Me.txt9.Text = "6"
        Me.txt9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt8
        '
        Me.txt8.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt8.Enabled = False
        Me.txt8.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt8.Location = New System.Drawing.Point(43, 92)
        Me.txt8.MaxLength = 1
        Me.txt8.Name = "txt8"
        Me.txt8.ReadOnly = True
        Me.txt8.Size = New System.Drawing.Size(37, 37)
        Me.txt8.TabIndex = 7
        Me.txt8.TabStop = False
        Me.txt8.Text = "1"
        Me.txt8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt7
        '
        Me.txt7.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt7.Enabled = False
        Me.txt7.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt7.Location = New System.Drawing.Point(6, 92)
        Me.txt7.MaxLength = 1
        Me.txt7.Name = "txt7"
        Me.txt7.ReadOnly = True
        Me.txt7.Size = New System.Drawing.Size(37, 37)
        Me.txt7.TabIndex = 6
        Me.txt7.TabStop = False
        Me.txt7.Text = "8"
        Me.txt7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt6
        '
        Me.txt6.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt6.Enabled = False
        Me.txt6.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt6.Location = New System.Drawing.Point(80, 55)
        Me.txt6.MaxLength = 1
        Me.txt6.Name = "txt6"
        Me.txt6.ReadOnly = True
        Me.txt6.Size = New System.Drawing.Size(37, 37)
        Me.txt6.TabIndex = 5
        Me.txt6.TabStop = False
        Me.txt6.Text = "7"
        Me.txt6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt5
        '
        Me.txt5.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt5.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt5.Location = New System.Drawing.Point(43, 55)
        Me.txt5.MaxLength = 1
        Me.txt5.Name = "txt5"
        Me.txt5.ReadOnly = True
        Me.txt5.Size = New System.Drawing.Size(37, 37)
        Me.txt5.TabIndex = 4
        Me.txt5.TabStop = False
        Me.txt5.Text = "5"
        Me.txt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt4
        '
        Me.txt4.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt4.Enabled = False
        Me.txt4.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt4.Location = New System.Drawing.Point(6, 55)
        Me.txt4.MaxLength = 1
        Me.txt4.Name = "txt4"
        Me.txt4.ReadOnly = True
        Me.txt4.Size = New System.Drawing.Size(37, 37)
        Me.txt4.TabIndex = 3
        Me.txt4.TabStop = False
        Me.txt4.Text = "3"
        Me.txt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt3
        '
        Me.txt3.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt3.Enabled = False
        Me.txt3.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt3.Location = New System.Drawing.Point(80, 18)
        Me.txt3.MaxLength = 1
        Me.txt3.Name = "txt3"
        Me.txt3.ReadOnly = True
        Me.txt3.Size = New System.Drawing.Size(37, 37)
        Me.txt3.TabIndex = 2
        Me.txt3.TabStop = False
        Me.txt3.Text = "2"
        Me.txt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt2
        '
        Me.txt2.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2.Enabled = False
        Me.txt2.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt2.Location = New System.Drawing.Point(43, 18)
        Me.txt2.MaxLength = 1
        Me.txt2.Name = "txt2"
        Me.txt2.ReadOnly = True
        Me.txt2.Size = New System.Drawing.Size(37, 37)
        Me.txt2.TabIndex = 1
        Me.txt2.TabStop = False
        Me.txt2.Text = "9"
        Me.txt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt1
        '
        Me.txt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt1.Enabled = False
        Me.txt1.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt1.Location = New System.Drawing.Point(6, 18)
        Me.txt1.MaxLength = 1
        Me.txt1.Name = "txt1"
        Me.txt1.ReadOnly = True
        Me.txt1.Size = New System.Drawing.Size(37, 37)
        Me.txt1.TabIndex = 0
        Me.txt1.TabStop = False
        Me.txt1.Text = "4"
        Me.txt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDataUrodzenia
        '
        Me.txtDataUrodzenia.CalendarFont = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDataUrodzenia.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDataUrodzenia.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txtDataUrodzenia.CustomFormat = " dd MMMM yyyy"
        Me.txtDataUrodzenia.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDataUrodzenia.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtDataUrodzenia.Location = New System.Drawing.Point(783, 26)
        Me.txtDataUrodzenia.Name = "txtDataUrodzenia"
        Me.txtDataUrodzenia.ShowUpDown = True
        Me.txtDataUrodzenia.Size = New System.Drawing.Size(180, 27)
        Me.txtDataUrodzenia.TabIndex = 1
        Me.txtDataUrodzenia.Value = New Date(1985, 4, 14, 0, 0, 0, 0)
        '
        'lblDataUrodzenia
        '
        Me.lblDataUrodzenia.AutoSize = True
        Me.lblDataUrodzenia.BackColor = System.Drawing.Color.Transparent
        Me.lblDataUrodzenia.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDataUrodzenia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDataUrodzenia.Location = New System.Drawing.Point(666, 32)
        Me.lblDataUrodzenia.Name = "lblDataUrodzenia"
        Me.lblDataUrodzenia.Size = New System.Drawing.Size(111, 19)
        Me.lblDataUrodzenia.TabIndex = 3
        Me.lblDataUrodzenia.Text = "Data urodzenia:"
        '
        'lblChi
        '
        Me.lblChi.AutoSize = True
        Me.lblChi.BackColor = System.Drawing.Color.Transparent
        Me.lblChi.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblChi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblChi.Location = New System.Drawing.Point(736, 144)
        Me.lblChi.Name = "lblChi"
        Me.lblChi.Size = New System.Drawing.Size(141, 29)
        Me.lblChi.TabIndex = 5
        Me.lblChi.Text = "Interpretacja"
        '
        'txtPłeć
        '
        Me.txtPłeć.BackColor = System.Drawing.SystemColors.Window
        Me.txtPłeć.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPłeć.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPłeć.Items.Add("M")
        Me.txtPłeć.Items.Add("K")
        Me.txtPłeć.Location = New System.Drawing.Point(783, 59)
        Me.txtPłeć.Name = "txtPłeć"
        Me.txtPłeć.Size = New System.Drawing.Size(44, 27)
        Me.txtPłeć.TabIndex = 7
        Me.txtPłeć.Text = "M"
        Me.txtPłeć.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDataTranzytu
        '
        Me.lblDataTranzytu.AutoSize = True
        Me.lblDataTranzytu.BackColor = System.Drawing.Color.Transparent
        Me.lblDataTranzytu.Enabled = False
        Me.lblDataTranzytu.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDataTranzytu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDataTranzytu.Location = New System.Drawing.Point(677, 98)
        Me.lblDataTranzytu.Name = "lblDataTranzytu"
        Me.lblDataTranzytu.Size = New System.Drawing.Size(100, 19)
        Me.lblDataTranzytu.TabIndex = 13
        Me.lblDataTranzytu.Text = "Data tranzytu:"
        '
        'txtDataTranzytu
        '
        Me.txtDataTranzytu.CalendarFont = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDataTranzytu.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDataTranzytu.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txtDataTranzytu.CustomFormat = " dd MMMM yyyy"
        Me.txtDataTranzytu.Enabled = False
        Me.txtDataTranzytu.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDataTranzytu.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtDataTranzytu.Location = New System.Drawing.Point(783, 92)
        Me.txtDataTranzytu.Name = "txtDataTranzytu"
        Me.txtDataTranzytu.ShowUpDown = True
        Me.txtDataTranzytu.Size = New System.Drawing.Size(180, 27)
        Me.txtDataTranzytu.TabIndex = 14
        Me.txtDataTranzytu.Value = New Date(2025, 7, 1, 0, 0, 0, 0)
        '
        'lblPłeć
        '
        Me.lblPłeć.AutoSize = True
        Me.lblPłeć.BackColor = System.Drawing.Color.Transparent
        Me.lblPłeć.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPłeć.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPłeć.Location = New System.Drawing.Point(737, 65)
        Me.lblPłeć.Name = "lblPłeć"
        Me.lblPłeć.Size = New System.Drawing.Size(40, 19)
        Me.lblPłeć.TabIndex = 80
        Me.lblPłeć.Text = "Płeć:"
        '
        'txtChiRok
        '
        Me.txtChiRok.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txtChiRok.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChiRok.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtChiRok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtChiRok.Location = New System.Drawing.Point(670, 208)
        Me.txtChiRok.Multiline = True
        Me.txtChiRok.Name = "txtChiRok"
        Me.txtChiRok.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtChiRok.Size = New System.Drawing.Size(293, 103)
        Me.txtChiRok.TabIndex = 81
        '
        'lblDom
        '
        Me.lblDom.BackColor = System.Drawing.Color.Transparent
        Me.lblDom.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDom.Location = New System.Drawing.Point(129, 127)
        Me.lblDom.Name = "lblDom"
        Me.lblDom.Size = New System.Drawing.Size(115, 19)
        Me.lblDom.TabIndex = 162
        Me.lblDom.Text = "Dom Urodzenia:"
        '
        'panChi
        '
        Me.panChi.BackColor = System.Drawing.Color.Transparent
        Me.panChi.Controls.Add(Me.lblMiesiacTranzytu)
        Me.panChi.Controls.Add(Me.lblRokTranzytu)
        Me.panChi.Controls.Add(Me.lblRokUrodzenia)
        Me.panChi.Controls.Add(Me.lblMiesiacUrodzenia)
        Me.panChi.Controls.Add(Me.fra8)
        Me.panChi.Controls.Add(Me.fra7)
        Me.panChi.Controls.Add(Me.fra6)
        Me.panChi.Controls.Add(Me.fra5)
        Me.panChi.Controls.Add(Me.fra4)
        Me.panChi.Controls.Add(Me.fra3)
        Me.panChi.Controls.Add(Me.fra2)
        Me.panChi.Controls.Add(Me.fra1)
        Me.panChi.Controls.Add(Me.lblMT)
        Me.panChi.Controls.Add(Me.lblRT)
        Me.panChi.Controls.Add(Me.lblMU)
        Me.panChi.Controls.Add(Me.lblRU)
        Me.panChi.Location = New System.Drawing.Point(12, 216)
        Me.panChi.Name = "panChi"
        Me.panChi.Size = New System.Drawing.Size(643, 355)
        Me.panChi.TabIndex = 163
        '
        'lblMiesiacTranzytu
        '
        Me.lblMiesiacTranzytu.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblMiesiacTranzytu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMiesiacTranzytu.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMiesiacTranzytu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMiesiacTranzytu.Location = New System.Drawing.Point(510, 190)
        Me.lblMiesiacTranzytu.Name = "lblMiesiacTranzytu"
        Me.lblMiesiacTranzytu.Size = New System.Drawing.Size(115, 21)
        Me.lblMiesiacTranzytu.TabIndex = 78
        Me.lblMiesiacTranzytu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRokTranzytu
        '
        Me.lblRokTranzytu.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblRokTranzytu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRokTranzytu.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRokTranzytu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRokTranzytu.Location = New System.Drawing.Point(180, 190)
        Me.lblRokTranzytu.Name = "lblRokTranzytu"
        Me.lblRokTranzytu.Size = New System.Drawing.Size(115, 21)
        Me.lblRokTranzytu.TabIndex = 77
        Me.lblRokTranzytu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRokUrodzenia
        '
        Me.lblRokUrodzenia.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblRokUrodzenia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRokUrodzenia.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRokUrodzenia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRokUrodzenia.Location = New System.Drawing.Point(180, 20)
        Me.lblRokUrodzenia.Name = "lblRokUrodzenia"
        Me.lblRokUrodzenia.Size = New System.Drawing.Size(115, 21)
        Me.lblRokUrodzenia.TabIndex = 73
        Me.lblRokUrodzenia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMiesiacUrodzenia
        '
        Me.lblMiesiacUrodzenia.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblMiesiacUrodzenia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMiesiacUrodzenia.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMiesiacUrodzenia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMiesiacUrodzenia.Location = New System.Drawing.Point(510, 20)
        Me.lblMiesiacUrodzenia.Name = "lblMiesiacUrodzenia"
        Me.lblMiesiacUrodzenia.Size = New System.Drawing.Size(115, 21)
        Me.lblMiesiacUrodzenia.TabIndex = 74
        Me.lblMiesiacUrodzenia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fra8
        '
        Me.fra8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.fra8.Controls.Add(Me.txt89)
        Me.fra8.Controls.Add(Me.txt88)
        Me.fra8.Controls.Add(Me.txt87)
        Me.fra8.Controls.Add(Me.txt86)
        Me.fra8.Controls.Add(Me.txt85)
        Me.fra8.Controls.Add(Me.txt84)
        Me.fra8.Controls.Add(Me.txt83)
        Me.fra8.Controls.Add(Me.txt82)
        Me.fra8.Controls.Add(Me.txt81)
        Me.fra8.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fra8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fra8.Location = New System.Drawing.Point(508, 210)
        Me.fra8.Name = "fra8"
        Me.fra8.Size = New System.Drawing.Size(123, 134)
        Me.fra8.TabIndex = 87
        Me.fra8.TabStop = False
        '
        'txt89
        '
        Me.txt89.BackColor = System.Drawing.Color.White
        Me.txt89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt89.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt89.Location = New System.Drawing.Point(80, 92)
        Me.txt89.MaxLength = 1
        Me.txt89.Name = "txt89"
        Me.txt89.ReadOnly = True
        Me.txt89.Size = New System.Drawing.Size(37, 37)
        Me.txt89.TabIndex = 8
        Me.txt89.Text = "6"
        Me.txt89.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt88
        '
        Me.txt88.BackColor = System.Drawing.Color.White
        Me.txt88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt88.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt88.Location = New System.Drawing.Point(43, 92)
        Me.txt88.MaxLength = 1
        Me.txt88.Name = "txt88"
        Me.txt88.ReadOnly = True
        Me.txt88.Size = New System.Drawing.Size(37, 37)
        Me.txt88.TabIndex = 7
        Me.txt88.Text = "1"
        Me.txt88.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt87
        '
        Me.txt87.BackColor = System.Drawing.Color.White
        Me.txt87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt87.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt87.Location = New System.Drawing.Point(6, 92)
        Me.txt87.MaxLength = 1
        Me.txt87.Name = "txt87"
        Me.txt87.ReadOnly = True
        Me.txt87.Size = New System.Drawing.Size(37, 37)
        Me.txt87.TabIndex = 6
        Me.txt87.Text = "8"
        Me.txt87.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt86
        '
        Me.txt86.BackColor = System.Drawing.Color.White
        Me.txt86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt86.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt86.Location = New System.Drawing.Point(80, 55)
        Me.txt86.MaxLength = 1
        Me.txt86.Name = "txt86"
        Me.txt86.ReadOnly = True
        Me.txt86.Size = New System.Drawing.Size(37, 37)
        Me.txt86.TabIndex = 5
        Me.txt86.Text = "7"
        Me.txt86.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt85
        '
        Me.txt85.BackColor = System.Drawing.Color.White
        Me.txt85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt85.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt85.ForeColor = System.Drawing.Color.Black
        Me.txt85.Location = New System.Drawing.Point(43, 55)
        Me.txt85.MaxLength = 1
        Me.txt85.Name = "txt85"
        Me.txt85.ReadOnly = True
        Me.txt85.Size = New System.Drawing.Size(37, 37)
        Me.txt85.TabIndex = 4
        Me.txt85.Text = "5"
        Me.txt85.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt84
        '
        Me.txt84.BackColor = System.Drawing.Color.White
        Me.txt84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt84.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt84.Location = New System.Drawing.Point(6, 55)
        Me.txt84.MaxLength = 1
        Me.txt84.Name = "txt84"
        Me.txt84.ReadOnly = True
        Me.txt84.Size = New System.Drawing.Size(37, 37)
        Me.txt84.TabIndex = 3
        Me.txt84.Text = "3"
        Me.txt84.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt83
        '
        Me.txt83.BackColor = System.Drawing.Color.White
        Me.txt83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt83.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt83.Location = New System.Drawing.Point(80, 18)
        Me.txt83.MaxLength = 1
        Me.txt83.Name = "txt83"
        Me.txt83.ReadOnly = True
        Me.txt83.Size = New System.Drawing.Size(37, 37)
        Me.txt83.TabIndex = 2
        Me.txt83.Text = "2"
        Me.txt83.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt82
        '
        Me.txt82.BackColor = System.Drawing.Color.White
        Me.txt82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt82.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt82.Location = New System.Drawing.Point(43, 18)
        Me.txt82.MaxLength = 1
        Me.txt82.Name = "txt82"
        Me.txt82.ReadOnly = True
        Me.txt82.Size = New System.Drawing.Size(37, 37)
        Me.txt82.TabIndex = 1
        Me.txt82.Text = "9"
        Me.txt82.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt81
        '
        Me.txt81.BackColor = System.Drawing.Color.White
        Me.txt81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt81.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt81.Location = New System.Drawing.Point(6, 18)
        Me.txt81.MaxLength = 1
        Me.txt81.Name = "txt81"
        Me.txt81.ReadOnly = True
        Me.txt81.Size = New System.Drawing.Size(37, 37)
        Me.txt81.TabIndex = 0
        Me.txt81.Text = "4"
        Me.txt81.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fra7
        '
        Me.fra7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.fra7.Controls.Add(Me.txt79)
        Me.fra7.Controls.Add(Me.txt78)
        Me.fra7.Controls.Add(Me.txt77)
        Me.fra7.Controls.Add(Me.txt76)
        Me.fra7.Controls.Add(Me.txt75)
        Me.fra7.Controls.Add(Me.txt74)
        Me.fra7.Controls.Add(Me.txt73)
        Me.fra7.Controls.Add(Me.txt72)
        Me.fra7.Controls.Add(Me.txt71)
        Me.fra7.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fra7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fra7.Location = New System.Drawing.Point(343, 210)
        Me.fra7.Name = "fra7"
        Me.fra7.Size = New System.Drawing.Size(123, 134)
        Me.fra7.TabIndex = 87
        Me.fra7.TabStop = False
        '
        'txt79
        '
        Me.txt79.BackColor = System.Drawing.Color.White
        Me.txt79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt79.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt79.Location = New System.Drawing.Point(80, 92)
        Me.txt79.MaxLength = 1
        Me.txt79.Name = "txt79"
        Me.txt79.ReadOnly = True
        Me.txt79.Size = New System.Drawing.Size(37, 37)
        Me.txt79.TabIndex = 8
        Me.txt79.Text = "6"
        Me.txt79.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt78
        '
        Me.txt78.BackColor = System.Drawing.Color.White
        Me.txt78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt78.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt78.Location = New System.Drawing.Point(43, 92)
        Me.txt78.MaxLength = 1
        Me.txt78.Name = "txt78"
        Me.txt78.ReadOnly = True
        Me.txt78.Size = New System.Drawing.Size(37, 37)
        Me.txt78.TabIndex = 7
        Me.txt78.Text = "1"
        Me.txt78.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt77
        '
        Me.txt77.BackColor = System.Drawing.Color.White
        Me.txt77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt77.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt77.Location = New System.Drawing.Point(6, 92)
        Me.txt77.MaxLength = 1
        Me.txt77.Name = "txt77"
        Me.txt77.ReadOnly = True
        Me.txt77.Size = New System.Drawing.Size(37, 37)
        Me.txt77.TabIndex = 6
        Me.txt77.Text = "8"
        Me.txt77.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt76
        '
        Me.txt76.BackColor = System.Drawing.Color.White
        Me.txt76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt76.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt76.Location = New System.Drawing.Point(80, 55)
        Me.txt76.MaxLength = 1
        Me.txt76.Name = "txt76"
        Me.txt76.ReadOnly = True
        Me.txt76.Size = New System.Drawing.Size(37, 37)
        Me.txt76.TabIndex = 5
        Me.txt76.Text = "7"
        Me.txt76.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt75
        '
        Me.txt75.BackColor = System.Drawing.Color.White
        Me.txt75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt75.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt75.Location = New System.Drawing.Point(43, 55)
        Me.txt75.MaxLength = 1
        Me.txt75.Name = "txt75"
        Me.txt75.ReadOnly = True
        Me.txt75.Size = New System.Drawing.Size(37, 37)
        Me.txt75.TabIndex = 4
        Me.txt75.Text = "5"
        Me.txt75.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt74
        '
        Me.txt74.BackColor = System.Drawing.Color.White
        Me.txt74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt74.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt74.Location = New System.Drawing.Point(6, 55)
        Me.txt74.MaxLength = 1
        Me.txt74.Name = "txt74"
        Me.txt74.ReadOnly = True
        Me.txt74.Size = New System.Drawing.Size(37, 37)
        Me.txt74.TabIndex = 3
        Me.txt74.Text = "3"
        Me.txt74.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt73
        '
        Me.txt73.BackColor = System.Drawing.Color.White
        Me.txt73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt73.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt73.Location = New System.Drawing.Point(80, 18)
        Me.txt73.MaxLength = 1
        Me.txt73.Name = "txt73"
        Me.txt73.ReadOnly = True
        Me.txt73.Size = New System.Drawing.Size(37, 37)
        Me.txt73.TabIndex = 2
        Me.txt73.Text = "2"
        Me.txt73.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt72
        '
        Me.txt72.BackColor = System.Drawing.Color.White
        Me.txt72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt72.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt72.Location = New System.Drawing.Point(43, 18)
        Me.txt72.MaxLength = 1
        Me.txt72.Name = "txt72"
        Me.txt72.ReadOnly = True
        Me.txt72.Size = New System.Drawing.Size(37, 37)
        Me.txt72.TabIndex = 1
        Me.txt72.Text = "9"
        Me.txt72.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt71
        '
        Me.txt71.BackColor = System.Drawing.Color.White
        Me.txt71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt71.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt71.Location = New System.Drawing.Point(6, 18)
        Me.txt71.MaxLength = 1
        Me.txt71.Name = "txt71"
        Me.txt71.ReadOnly = True
        Me.txt71.Size = New System.Drawing.Size(37, 37)
        Me.txt71.TabIndex = 0
        Me.txt71.Text = "4"
        Me.txt71.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fra6
        '
        Me.fra6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.fra6.Controls.Add(Me.txt69)
        Me.fra6.Controls.Add(Me.txt68)
        Me.fra6.Controls.Add(Me.txt67)
        Me.fra6.Controls.Add(Me.txt66)
        Me.fra6.Controls.Add(Me.txt65)
        Me.fra6.Controls.Add(Me.txt64)
        Me.fra6.Controls.Add(Me.txt63)
        Me.fra6.Controls.Add(Me.txt62)
        Me.fra6.Controls.Add(Me.txt61)
        Me.fra6.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fra6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fra6.Location = New System.Drawing.Point(178, 210)
        Me.fra6.Name = "fra6"
        Me.fra6.Size = New System.Drawing.Size(123, 134)
        Me.fra6.TabIndex = 86
        Me.fra6.TabStop = False
        '
        'txt69
        '
        Me.txt69.BackColor = System.Drawing.Color.White
        Me.txt69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt69.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt69.Location = New System.Drawing.Point(80, 92)
        Me.txt69.MaxLength = 1
        Me.txt69.Name = "txt69"
        Me.txt69.ReadOnly = True
        Me.txt69.Size = New System.Drawing.Size(37, 37)
        Me.txt69.TabIndex = 8
        Me.txt69.Text = "6"
        Me.txt69.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt68
        '
        Me.txt68.BackColor = System.Drawing.Color.White
        Me.txt68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt68.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt68.Location = New System.Drawing.Point(43, 92)
        Me.txt68.MaxLength = 1
        Me.txt68.Name = "txt68"
        Me.txt68.ReadOnly = True
        Me.txt68.Size = New System.Drawing.Size(37, 37)
        Me.txt68.TabIndex = 7
        Me.txt68.Text = "1"
        Me.txt68.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt67
        '
        Me.txt67.BackColor = System.Drawing.Color.White
        Me.txt67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt67.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt67.Location = New System.Drawing.Point(6, 92)
        Me.txt67.MaxLength = 1
        Me.txt67.Name = "txt67"
        Me.txt67.ReadOnly = True
        Me.txt67.Size = New System.Drawing.Size(37, 37)
        Me.txt67.TabIndex = 6
        Me.txt67.Text = "8"
        Me.txt67.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt66
        '
        Me.txt66.BackColor = System.Drawing.Color.White
        Me.txt66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt66.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt66.Location = New System.Drawing.Point(80, 55)
        Me.txt66.MaxLength = 1
        Me.txt66.Name = "txt66"
        Me.txt66.ReadOnly = True
        Me.txt66.Size = New System.Drawing.Size(37, 37)
        Me.txt66.TabIndex = 5
        Me.txt66.Text = "7"
        Me.txt66.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt65
        '
        Me.txt65.BackColor = System.Drawing.Color.White
        Me.txt65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt65.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt65.ForeColor = System.Drawing.Color.Black
        Me.txt65.Location = New System.Drawing.Point(43, 55)
        Me.txt65.MaxLength = 1
        Me.txt65.Name = "txt65"
        Me.txt65.ReadOnly = True
        Me.txt65.Size = New System.Drawing.Size(37, 37)
        Me.txt65.TabIndex = 4
        Me.txt65.Text = "5"
        Me.txt65.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt64
        '
        Me.txt64.BackColor = System.Drawing.Color.White
        Me.txt64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt64.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt64.Location = New System.Drawing.Point(6, 55)
        Me.txt64.MaxLength = 1
        Me.txt64.Name = "txt64"
        Me.txt64.ReadOnly = True
        Me.txt64.Size = New System.Drawing.Size(37, 37)
        Me.txt64.TabIndex = 3
        Me.txt64.Text = "3"
        Me.txt64.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt63
        '
        Me.txt63.BackColor = System.Drawing.Color.White
        Me.txt63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt63.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt63.Location = New System.Drawing.Point(80, 18)
        Me.txt63.MaxLength = 1
        Me.txt63.Name = "txt63"
        Me.txt63.ReadOnly = True
        Me.txt63.Size = New System.Drawing.Size(37, 37)
        Me.txt63.TabIndex = 2
        Me.txt63.Text = "2"
        Me.txt63.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt62
        '
        Me.txt62.BackColor = System.Drawing.Color.White
        Me.txt62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt62.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt62.Location = New System.Drawing.Point(43, 18)
        Me.txt62.MaxLength = 1
        Me.txt62.Name = "txt62"
        Me.txt62.ReadOnly = True
        Me.txt62.Size = New System.Drawing.Size(37, 37)
        Me.txt62.TabIndex = 1
        Me.txt62.Text = "9"
        Me.txt62.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt61
        '
        Me.txt61.BackColor = System.Drawing.Color.White
        Me.txt61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt61.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt61.Location = New System.Drawing.Point(6, 18)
        Me.txt61.MaxLength = 1
        Me.txt61.Name = "txt61"
        Me.txt61.ReadOnly = True
        Me.txt61.Size = New System.Drawing.Size(37, 37)
        Me.txt61.TabIndex = 0
        Me.txt61.Text = "4"
        Me.txt61.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fra5
        '
        Me.fra5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.fra5.Controls.Add(Me.txt59)
        Me.fra5.Controls.Add(Me.txt58)
        Me.fra5.Controls.Add(Me.txt57)
        Me.fra5.Controls.Add(Me.txt56)
        Me.fra5.Controls.Add(Me.txt55)
        Me.fra5.Controls.Add(Me.txt54)
        Me.fra5.Controls.Add(Me.txt53)
        Me.fra5.Controls.Add(Me.txt52)
        Me.fra5.Controls.Add(Me.txt51)
        Me.fra5.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fra5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fra5.Location = New System.Drawing.Point(13, 210)
        Me.fra5.Name = "fra5"
        Me.fra5.Size = New System.Drawing.Size(123, 134)
        Me.fra5.TabIndex = 85
        Me.fra5.TabStop = False
        '
        'txt59
        '
        Me.txt59.BackColor = System.Drawing.Color.White
        Me.txt59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt59.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt59.Location = New System.Drawing.Point(80, 92)
        Me.txt59.MaxLength = 1
        Me.txt59.Name = "txt59"
        Me.txt59.ReadOnly = True
        Me.txt59.Size = New System.Drawing.Size(37, 37)
        Me.txt59.TabIndex = 8
        Me.txt59.Text = "6"
        Me.txt59.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt58
        '
        Me.txt58.BackColor = System.Drawing.Color.White
        Me.txt58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt58.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt58.Location = New System.Drawing.Point(43, 92)
        Me.txt58.MaxLength = 1
        Me.txt58.Name = "txt58"
        Me.txt58.ReadOnly = True
        Me.txt58.Size = New System.Drawing.Size(37, 37)
        Me.txt58.TabIndex = 7
        Me.txt58.Text = "1"
        Me.txt58.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt57
        '
        Me.txt57.BackColor = System.Drawing.Color.White
        Me.txt57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt57.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt57.Location = New System.Drawing.Point(6, 92)
        Me.txt57.MaxLength = 1
        Me.txt57.Name = "txt57"
        Me.txt57.ReadOnly = True
        Me.txt57.Size = New System.Drawing.Size(37, 37)
        Me.txt57.TabIndex = 6
        Me.txt57.Text = "8"
        Me.txt57.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt56
        '
        Me.txt56.BackColor = System.Drawing.Color.White
        Me.txt56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt56.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt56.Location = New System.Drawing.Point(80, 55)
        Me.txt56.MaxLength = 1
        Me.txt56.Name = "txt56"
        Me.txt56.ReadOnly = True
        Me.txt56.Size = New System.Drawing.Size(37, 37)
        Me.txt56.TabIndex = 5
        Me.txt56.Text = "7"
        Me.txt56.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt55
        '
        Me.txt55.BackColor = System.Drawing.Color.White
        Me.txt55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt55.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt55.Location = New System.Drawing.Point(43, 55)
        Me.txt55.MaxLength = 1
        Me.txt55.Name = "txt55"
        Me.txt55.ReadOnly = True
        Me.txt55.Size = New System.Drawing.Size(37, 37)
        Me.txt55.TabIndex = 4
        Me.txt55.Text = "5"
        Me.txt55.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt54
        '
        Me.txt54.BackColor = System.Drawing.Color.White
        Me.txt54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt54.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt54.Location = New System.Drawing.Point(6, 55)
        Me.txt54.MaxLength = 1
        Me.txt54.Name = "txt54"
        Me.txt54.ReadOnly = True
        Me.txt54.Size = New System.Drawing.Size(37, 37)
        Me.txt54.TabIndex = 3
        Me.txt54.Text = "3"
        Me.txt54.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt53
        '
        Me.txt53.BackColor = System.Drawing.Color.White
        Me.txt53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt53.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt53.Location = New System.Drawing.Point(80, 18)
        Me.txt53.MaxLength = 1
        Me.txt53.Name = "txt53"
        Me.txt53.ReadOnly = True
        Me.txt53.Size = New System.Drawing.Size(37, 37)
        Me.txt53.TabIndex = 2
        Me.txt53.Text = "2"
        Me.txt53.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt52
        '
        Me.txt52.BackColor = System.Drawing.Color.White
        Me.txt52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt52.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt52.Location = New System.Drawing.Point(43, 18)
        Me.txt52.MaxLength = 1
        Me.txt52.Name = "txt52"
        Me.txt52.ReadOnly = True
        Me.txt52.Size = New System.Drawing.Size(37, 37)
        Me.txt52.TabIndex = 1
        Me.txt52.Text = "9"
        Me.txt52.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt51
        '
        Me.txt51.BackColor = System.Drawing.Color.White
        Me.txt51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt51.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt51.Location = New System.Drawing.Point(6, 18)
        Me.txt51.MaxLength = 1
        Me.txt51.Name = "txt51"
        Me.txt51.ReadOnly = True
        Me.txt51.Size = New System.Drawing.Size(37, 37)
        Me.txt51.TabIndex = 0
        Me.txt51.Text = "4"
        Me.txt51.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fra4
        '
        Me.fra4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.fra4.Controls.Add(Me.txt49)
        Me.fra4.Controls.Add(Me.txt48)
        Me.fra4.Controls.Add(Me.txt47)
        Me.fra4.Controls.Add(Me.txt46)
        Me.fra4.Controls.Add(Me.txt45)
        Me.fra4.Controls.Add(Me.txt44)
        Me.fra4.Controls.Add(Me.txt43)
        Me.fra4.Controls.Add(Me.txt42)
        Me.fra4.Controls.Add(Me.txt41)
        Me.fra4.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fra4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fra4.Location = New System.Drawing.Point(508, 40)
        Me.fra4.Name = "fra4"
        Me.fra4.Size = New System.Drawing.Size(123, 134)
        Me.fra4.TabIndex = 84
        Me.fra4.TabStop = False
        '
        'txt49
        '
        Me.txt49.BackColor = System.Drawing.Color.White
        Me.txt49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt49.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt49.Location = New System.Drawing.Point(80, 92)
        Me.txt49.MaxLength = 1
        Me.txt49.Name = "txt49"
        Me.txt49.ReadOnly = True
        Me.txt49.Size = New System.Drawing.Size(37, 37)
        Me.txt49.TabIndex = 8
        Me.txt49.Text = "6"
        Me.txt49.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt48
        '
        Me.txt48.BackColor = System.Drawing.Color.White
        Me.txt48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt48.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt48.Location = New System.Drawing.Point(43, 92)
        Me.txt48.MaxLength = 1
        Me.txt48.Name = "txt48"
        Me.txt48.ReadOnly = True
        Me.txt48.Size = New System.Drawing.Size(37, 37)
        Me.txt48.TabIndex = 7
        Me.txt48.Text = "1"
        Me.txt48.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt47
        '
        Me.txt47.BackColor = System.Drawing.Color.White
        Me.txt47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt47.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt47.Location = New System.Drawing.Point(6, 92)
        Me.txt47.MaxLength = 1
        Me.txt47.Name = "txt47"
        Me.txt47.ReadOnly = True
        Me.txt47.Size = New System.Drawing.Size(37, 37)
        Me.txt47.TabIndex = 6
        Me.txt47.Text = "8"
        Me.txt47.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt46
        '
        Me.txt46.BackColor = System.Drawing.Color.White
        Me.txt46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt46.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt46.Location = New System.Drawing.Point(80, 55)
        Me.txt46.MaxLength = 1
        Me.txt46.Name = "txt46"
        Me.txt46.ReadOnly = True
        Me.txt46.Size = New System.Drawing.Size(37, 37)
        Me.txt46.TabIndex = 5
        Me.txt46.Text = "7"
        Me.txt46.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt45
        '
        Me.txt45.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt45.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt45.ForeColor = System.Drawing.Color.White
        Me.txt45.Location = New System.Drawing.Point(43, 55)
        Me.txt45.MaxLength = 1
        Me.txt45.Name = "txt45"
        Me.txt45.ReadOnly = True
        Me.txt45.Size = New System.Drawing.Size(37, 37)
        Me.txt45.TabIndex = 4
        Me.txt45.Text = "5"
        Me.txt45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt44
        '
        Me.txt44.BackColor = System.Drawing.Color.White
        Me.txt44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt44.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt44.Location = New System.Drawing.Point(6, 55)
        Me.txt44.MaxLength = 1
        Me.txt44.Name = "txt44"
        Me.txt44.ReadOnly = True
        Me.txt44.Size = New System.Drawing.Size(37, 37)
        Me.txt44.TabIndex = 3
        Me.txt44.Text = "3"
        Me.txt44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt43
        '
        Me.txt43.BackColor = System.Drawing.Color.White
        Me.txt43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt43.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt43.Location = New System.Drawing.Point(80, 18)
        Me.txt43.MaxLength = 1
        Me.txt43.Name = "txt43"
        Me.txt43.ReadOnly = True
        Me.txt43.Size = New System.Drawing.Size(37, 37)
        Me.txt43.TabIndex = 2
        Me.txt43.Text = "2"
        Me.txt43.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt42
        '
        Me.txt42.BackColor = System.Drawing.Color.White
        Me.txt42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt42.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt42.Location = New System.Drawing.Point(43, 18)
        Me.txt42.MaxLength = 1
        Me.txt42.Name = "txt42"
        Me.txt42.ReadOnly = True
        Me.txt42.Size = New System.Drawing.Size(37, 37)
        Me.txt42.TabIndex = 1
        Me.txt42.Text = "9"
        Me.txt42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt41
        '
        Me.txt41.BackColor = System.Drawing.Color.White
        Me.txt41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt41.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt41.Location = New System.Drawing.Point(6, 18)
        Me.txt41.MaxLength = 1
        Me.txt41.Name = "txt41"
        Me.txt41.ReadOnly = True
        Me.txt41.Size = New System.Drawing.Size(37, 37)
        Me.txt41.TabIndex = 0
        Me.txt41.Text = "4"
        Me.txt41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fra3
        '
        Me.fra3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.fra3.Controls.Add(Me.txt39)
        Me.fra3.Controls.Add(Me.txt38)
        Me.fra3.Controls.Add(Me.txt37)
        Me.fra3.Controls.Add(Me.txt36)
        Me.fra3.Controls.Add(Me.txt35)
        Me.fra3.Controls.Add(Me.txt34)
        Me.fra3.Controls.Add(Me.txt33)
        Me.fra3.Controls.Add(Me.txt32)
        Me.fra3.Controls.Add(Me.txt31)
        Me.fra3.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fra3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fra3.Location = New System.Drawing.Point(343, 40)
        Me.fra3.Name = "fra3"
        Me.fra3.Size = New System.Drawing.Size(123, 134)
        Me.fra3.TabIndex = 83
        Me.fra3.TabStop = False
        '
        'txt39
        '
        Me.txt39.BackColor = System.Drawing.Color.White
        Me.txt39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt39.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt39.Location = New System.Drawing.Point(80, 92)
        Me.txt39.MaxLength = 1
        Me.txt39.Name = "txt39"
        Me.txt39.ReadOnly = True
        Me.txt39.Size = New System.Drawing.Size(37, 37)
        Me.txt39.TabIndex = 8
        Me.txt39.Text = "6"
        Me.txt39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt38
        '
        Me.txt38.BackColor = System.Drawing.Color.White
        Me.txt38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt38.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt38.Location = New System.Drawing.Point(43, 92)
        Me.txt38.MaxLength = 1
        Me.txt38.Name = "txt38"
        Me.txt38.ReadOnly = True
        Me.txt38.Size = New System.Drawing.Size(37, 37)
        Me.txt38.TabIndex = 7
        Me.txt38.Text = "1"
        Me.txt38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt37
        '
        Me.txt37.BackColor = System.Drawing.Color.White
        Me.txt37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt37.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt37.Location = New System.Drawing.Point(6, 92)
        Me.txt37.MaxLength = 1
        Me.txt37.Name = "txt37"
        Me.txt37.ReadOnly = True
        Me.txt37.Size = New System.Drawing.Size(37, 37)
        Me.txt37.TabIndex = 6
        Me.txt37.Text = "8"
        Me.txt37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt36
        '
        Me.txt36.BackColor = System.Drawing.Color.White
        Me.txt36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt36.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt36.Location = New System.Drawing.Point(80, 55)
        Me.txt36.MaxLength = 1
        Me.txt36.Name = "txt36"
        Me.txt36.ReadOnly = True
        Me.txt36.Size = New System.Drawing.Size(37, 37)
        Me.txt36.TabIndex = 5
        Me.txt36.Text = "7"
        Me.txt36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt35
        '
        Me.txt35.BackColor = System.Drawing.Color.White
        Me.txt35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt35.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt35.Location = New System.Drawing.Point(43, 55)
        Me.txt35.MaxLength = 1
        Me.txt35.Name = "txt35"
        Me.txt35.ReadOnly = True
        Me.txt35.Size = New System.Drawing.Size(37, 37)
        Me.txt35.TabIndex = 4
        Me.txt35.Text = "5"
        Me.txt35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt34
        '
        Me.txt34.BackColor = System.Drawing.Color.White
        Me.txt34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt34.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt34.Location = New System.Drawing.Point(6, 55)
        Me.txt34.MaxLength = 1
        Me.txt34.Name = "txt34"
        Me.txt34.ReadOnly = True
        Me.txt34.Size = New System.Drawing.Size(37, 37)
        Me.txt34.TabIndex = 3
        Me.txt34.Text = "3"
        Me.txt34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt33
        '
        Me.txt33.BackColor = System.Drawing.Color.White
        Me.txt33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt33.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt33.Location = New System.Drawing.Point(80, 18)
        Me.txt33.MaxLength = 1
        Me.txt33.Name = "txt33"
        Me.txt33.ReadOnly = True
        Me.txt33.Size = New System.Drawing.Size(37, 37)
        Me.txt33.TabIndex = 2
        Me.txt33.Text = "2"
        Me.txt33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt32
        '
        Me.txt32.BackColor = System.Drawing.Color.White
        Me.txt32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt32.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt32.Location = New System.Drawing.Point(43, 18)
        Me.txt32.MaxLength = 1
        Me.txt32.Name = "txt32"
        Me.txt32.ReadOnly = True
        Me.txt32.Size = New System.Drawing.Size(37, 37)
        Me.txt32.TabIndex = 1
        Me.txt32.Text = "9"
        Me.txt32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt31
        '
        Me.txt31.BackColor = System.Drawing.Color.White
        Me.txt31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt31.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt31.Location = New System.Drawing.Point(6, 18)
        Me.txt31.MaxLength = 1
        Me.txt31.Name = "txt31"
        Me.txt31.ReadOnly = True
        Me.txt31.Size = New System.Drawing.Size(37, 37)
        Me.txt31.TabIndex = 0
        Me.txt31.Text = "4"
        Me.txt31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fra2
        '
        Me.fra2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.fra2.Controls.Add(Me.txt29)
        Me.fra2.Controls.Add(Me.txt28)
        Me.fra2.Controls.Add(Me.txt27)
        Me.fra2.Controls.Add(Me.txt26)
        Me.fra2.Controls.Add(Me.txt25)
        Me.fra2.Controls.Add(Me.txt24)
        Me.fra2.Controls.Add(Me.txt23)
        Me.fra2.Controls.Add(Me.txt22)
        Me.fra2.Controls.Add(Me.txt21)
        Me.fra2.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fra2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fra2.Location = New System.Drawing.Point(178, 40)
        Me.fra2.Name = "fra2"
        Me.fra2.Size = New System.Drawing.Size(123, 134)
        Me.fra2.TabIndex = 82
        Me.fra2.TabStop = False
        '
        'txt29
        '
        Me.txt29.BackColor = System.Drawing.Color.White
        Me.txt29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt29.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt29.Location = New System.Drawing.Point(80, 92)
        Me.txt29.MaxLength = 1
        Me.txt29.Name = "txt29"
        Me.txt29.ReadOnly = True
        Me.txt29.Size = New System.Drawing.Size(37, 37)
        Me.txt29.TabIndex = 8
        Me.txt29.Text = "6"
        Me.txt29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt28
        '
        Me.txt28.BackColor = System.Drawing.Color.White
        Me.txt28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt28.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt28.Location = New System.Drawing.Point(43, 92)
        Me.txt28.MaxLength = 1
        Me.txt28.Name = "txt28"
        Me.txt28.ReadOnly = True
        Me.txt28.Size = New System.Drawing.Size(37, 37)
        Me.txt28.TabIndex = 7
        Me.txt28.Text = "1"
        Me.txt28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt27
        '
        Me.txt27.BackColor = System.Drawing.Color.White
        Me.txt27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt27.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt27.Location = New System.Drawing.Point(6, 92)
        Me.txt27.MaxLength = 1
        Me.txt27.Name = "txt27"
        Me.txt27.ReadOnly = True
        Me.txt27.Size = New System.Drawing.Size(37, 37)
        Me.txt27.TabIndex = 6
        Me.txt27.Text = "8"
        Me.txt27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt26
        '
        Me.txt26.BackColor = System.Drawing.Color.White
        Me.txt26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt26.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt26.Location = New System.Drawing.Point(80, 55)
        Me.txt26.MaxLength = 1
        Me.txt26.Name = "txt26"
        Me.txt26.ReadOnly = True
        Me.txt26.Size = New System.Drawing.Size(37, 37)
        Me.txt26.TabIndex = 5
        Me.txt26.Text = "7"
        Me.txt26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt25
        '
        Me.txt25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt25.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt25.ForeColor = System.Drawing.Color.White
        Me.txt25.Location = New System.Drawing.Point(43, 55)
        Me.txt25.MaxLength = 1
        Me.txt25.Name = "txt25"
        Me.txt25.ReadOnly = True
        Me.txt25.Size = New System.Drawing.Size(37, 37)
        Me.txt25.TabIndex = 4
        Me.txt25.Text = "5"
        Me.txt25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt24
        '
        Me.txt24.BackColor = System.Drawing.Color.White
        Me.txt24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt24.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt24.Location = New System.Drawing.Point(6, 55)
        Me.txt24.MaxLength = 1
        Me.txt24.Name = "txt24"
        Me.txt24.ReadOnly = True
        Me.txt24.Size = New System.Drawing.Size(37, 37)
        Me.txt24.TabIndex = 3
        Me.txt24.Text = "3"
        Me.txt24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt23
        '
        Me.txt23.BackColor = System.Drawing.Color.White
        Me.txt23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt23.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt23.Location = New System.Drawing.Point(80, 18)
        Me.txt23.MaxLength = 1
        Me.txt23.Name = "txt23"
        Me.txt23.ReadOnly = True
        Me.txt23.Size = New System.Drawing.Size(37, 37)
        Me.txt23.TabIndex = 2
        Me.txt23.Text = "2"
        Me.txt23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt22
        '
        Me.txt22.BackColor = System.Drawing.Color.White
        Me.txt22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt22.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt22.Location = New System.Drawing.Point(43, 18)
        Me.txt22.MaxLength = 1
        Me.txt22.Name = "txt22"
        Me.txt22.ReadOnly = True
        Me.txt22.Size = New System.Drawing.Size(37, 37)
        Me.txt22.TabIndex = 1
        Me.txt22.Text = "9"
        Me.txt22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt21
        '
        Me.txt21.BackColor = System.Drawing.Color.White
        Me.txt21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt21.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt21.Location = New System.Drawing.Point(6, 18)
        Me.txt21.MaxLength = 1
        Me.txt21.Name = "txt21"
        Me.txt21.ReadOnly = True
        Me.txt21.Size = New System.Drawing.Size(37, 37)
        Me.txt21.TabIndex = 0
        Me.txt21.Text = "4"
        Me.txt21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fra1
        '
        Me.fra1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.fra1.Controls.Add(Me.txt19)
        Me.fra1.Controls.Add(Me.txt18)
        Me.fra1.Controls.Add(Me.txt17)
        Me.fra1.Controls.Add(Me.txt16)
        Me.fra1.Controls.Add(Me.txt15)
        Me.fra1.Controls.Add(Me.txt14)
        Me.fra1.Controls.Add(Me.txt13)
        Me.fra1.Controls.Add(Me.txt12)
        Me.fra1.Controls.Add(Me.txt11)
        Me.fra1.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fra1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fra1.Location = New System.Drawing.Point(13, 40)
        Me.fra1.Name = "fra1"
        Me.fra1.Size = New System.Drawing.Size(123, 134)
        Me.fra1.TabIndex = 81
        Me.fra1.TabStop = False
        '
        'txt19
        '
        Me.txt19.BackColor = System.Drawing.Color.White
        Me.txt19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt19.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt19.Location = New System.Drawing.Point(80, 92)
        Me.txt19.MaxLength = 1
        Me.txt19.Name = "txt19"
        Me.txt19.ReadOnly = True
        Me.txt19.Size = New System.Drawing.Size(37, 37)
        Me.txt19.TabIndex = 8
        Me.txt19.Text = "6"
        Me.txt19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt18
        '
        Me.txt18.BackColor = System.Drawing.Color.White
        Me.txt18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt18.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt18.Location = New System.Drawing.Point(43, 92)
        Me.txt18.MaxLength = 1
        Me.txt18.Name = "txt18"
        Me.txt18.ReadOnly = True
        Me.txt18.Size = New System.Drawing.Size(37, 37)
        Me.txt18.TabIndex = 7
        Me.txt18.Text = "1"
        Me.txt18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt17
        '
        Me.txt17.BackColor = System.Drawing.Color.White
        Me.txt17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt17.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt17.Location = New System.Drawing.Point(6, 92)
        Me.txt17.MaxLength = 1
        Me.txt17.Name = "txt17"
        Me.txt17.ReadOnly = True
        Me.txt17.Size = New System.Drawing.Size(37, 37)
        Me.txt17.TabIndex = 6
        Me.txt17.Text = "8"
        Me.txt17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt16
        '
        Me.txt16.BackColor = System.Drawing.Color.White
        Me.txt16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt16.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt16.Location = New System.Drawing.Point(80, 55)
        Me.txt16.MaxLength = 1
        Me.txt16.Name = "txt16"
        Me.txt16.ReadOnly = True
        Me.txt16.Size = New System.Drawing.Size(37, 37)
        Me.txt16.TabIndex = 5
        Me.txt16.Text = "7"
        Me.txt16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt15
        '
        Me.txt15.BackColor = System.Drawing.Color.White
        Me.txt15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt15.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt15.Location = New System.Drawing.Point(43, 55)
        Me.txt15.MaxLength = 1
        Me.txt15.Name = "txt15"
        Me.txt15.ReadOnly = True
        Me.txt15.Size = New System.Drawing.Size(37, 37)
        Me.txt15.TabIndex = 4
        Me.txt15.Text = "5"
        Me.txt15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt14
        '
        Me.txt14.BackColor = System.Drawing.Color.White
        Me.txt14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt14.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt14.Location = New System.Drawing.Point(6, 55)
        Me.txt14.MaxLength = 1
        Me.txt14.Name = "txt14"
        Me.txt14.ReadOnly = True
        Me.txt14.Size = New System.Drawing.Size(37, 37)
        Me.txt14.TabIndex = 3
        Me.txt14.Text = "3"
        Me.txt14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt13
        '
        Me.txt13.BackColor = System.Drawing.Color.White
        Me.txt13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt13.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt13.Location = New System.Drawing.Point(80, 18)
        Me.txt13.MaxLength = 1
        Me.txt13.Name = "txt13"
        Me.txt13.ReadOnly = True
        Me.txt13.Size = New System.Drawing.Size(37, 37)
        Me.txt13.TabIndex = 2
        Me.txt13.Text = "2"
        Me.txt13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt12
        '
        Me.txt12.BackColor = System.Drawing.Color.White
        Me.txt12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt12.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt12.Location = New System.Drawing.Point(43, 18)
        Me.txt12.MaxLength = 1
        Me.txt12.Name = "txt12"
        Me.txt12.ReadOnly = True
        Me.txt12.Size = New System.Drawing.Size(37, 37)
        Me.txt12.TabIndex = 1
        Me.txt12.Text = "9"
        Me.txt12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt11
        '
        Me.txt11.BackColor = System.Drawing.Color.White
        Me.txt11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt11.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt11.Location = New System.Drawing.Point(6, 18)
        Me.txt11.MaxLength = 1
        Me.txt11.Name = "txt11"
        Me.txt11.ReadOnly = True
        Me.txt11.Size = New System.Drawing.Size(37, 37)
        Me.txt11.TabIndex = 0
        Me.txt11.Text = "4"
        Me.txt11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMT
        '
        Me.lblMT.AutoSize = True
        Me.lblMT.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMT.Location = New System.Drawing.Point(339, 190)
        Me.lblMT.Name = "lblMT"
        Me.lblMT.Size = New System.Drawing.Size(122, 19)
        Me.lblMT.TabIndex = 69
        Me.lblMT.Text = "Miesiąc Tranzytu:"
        '
        'lblRT
        '
        Me.lblRT.AutoSize = True
        Me.lblRT.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRT.Location = New System.Drawing.Point(17, 190)
        Me.lblRT.Name = "lblRT"
        Me.lblRT.Size = New System.Drawing.Size(95, 19)
        Me.lblRT.TabIndex = 68
        Me.lblRT.Text = "Rok Tranzytu:"
        '
        'lblMU
        '
        Me.lblMU.AutoSize = True
        Me.lblMU.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMU.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMU.Location = New System.Drawing.Point(339, 20)
        Me.lblMU.Name = "lblMU"
        Me.lblMU.Size = New System.Drawing.Size(133, 19)
        Me.lblMU.TabIndex = 65
        Me.lblMU.Text = "Miesiąc Urodzenia:"
        '
        'lblRU
        '
        Me.lblRU.AutoSize = True
        Me.lblRU.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRU.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRU.Location = New System.Drawing.Point(17, 20)
        Me.lblRU.Name = "lblRU"
        Me.lblRU.Size = New System.Drawing.Size(106, 19)
        Me.lblRU.TabIndex = 64
        Me.lblRU.Text = "Rok Urodzenia:"
        '
        'picChi
        '
        Me.picChi.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.picChi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picChi.Image = CType(resources.GetObject("picChi.Image"), System.Drawing.Image)
        Me.picChi.Location = New System.Drawing.Point(266, 80)
        Me.picChi.Name = "picChi"
        Me.picChi.Size = New System.Drawing.Size(111, 111)
        Me.picChi.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picChi.TabIndex = 55
        Me.picChi.TabStop = False
        '
        'lblPodtytuł
        '
        Me.lblPodtytuł.AutoSize = True
        Me.lblPodtytuł.BackColor = System.Drawing.Color.Transparent
        Me.lblPodtytuł.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodtytuł.ForeColor = System.Drawing.Color.Black
        Me.lblPodtytuł.Location = New System.Drawing.Point(225, 24)
        Me.lblPodtytuł.Name = "lblPodtytuł"
        Me.lblPodtytuł.Size = New System.Drawing.Size(385, 29)
        Me.lblPodtytuł.TabIndex = 165
        Me.lblPodtytuł.Text = "CHI 9 GWIAZD  Trygram indywidualny"
        '
        'txtChiMiesiac
        '
        Me.txtChiMiesiac.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txtChiMiesiac.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChiMiesiac.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtChiMiesiac.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtChiMiesiac.Location = New System.Drawing.Point(670, 338)
        Me.txtChiMiesiac.Multiline = True
        Me.txtChiMiesiac.Name = "txtChiMiesiac"
        Me.txtChiMiesiac.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtChiMiesiac.Size = New System.Drawing.Size(293, 103)
        Me.txtChiMiesiac.TabIndex = 166
        '
        'txtChiDom
        '
        Me.txtChiDom.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.txtChiDom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChiDom.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtChiDom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtChiDom.Location = New System.Drawing.Point(670, 468)
        Me.txtChiDom.Multiline = True
        Me.txtChiDom.Name = "txtChiDom"
        Me.txtChiDom.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtChiDom.Size = New System.Drawing.Size(293, 103)
        Me.txtChiDom.TabIndex = 167
        '
        'lblChiDom
        '
        Me.lblChiDom.AutoSize = True
        Me.lblChiDom.BackColor = System.Drawing.Color.Transparent
        Me.lblChiDom.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblChiDom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblChiDom.Location = New System.Drawing.Point(677, 446)
        Me.lblChiDom.Name = "lblChiDom"
        Me.lblChiDom.Size = New System.Drawing.Size(91, 19)
        Me.lblChiDom.TabIndex = 168
        Me.lblChiDom.Text = "Liczba Domu"
        '
        'lblChiMiesiac
        '
        Me.lblChiMiesiac.AutoSize = True
        Me.lblChiMiesiac.BackColor = System.Drawing.Color.Transparent
        Me.lblChiMiesiac.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblChiMiesiac.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblChiMiesiac.Location = New System.Drawing.Point(677, 316)
        Me.lblChiMiesiac.Name = "lblChiMiesiac"
        Me.lblChiMiesiac.Size = New System.Drawing.Size(112, 19)
        Me.lblChiMiesiac.TabIndex = 169
        Me.lblChiMiesiac.Text = "Liczba Miesiąca"
        '
        'lblChiRok
        '
        Me.lblChiRok.AutoSize = True
        Me.lblChiRok.BackColor = System.Drawing.Color.Transparent
        Me.lblChiRok.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblChiRok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblChiRok.Location = New System.Drawing.Point(677, 186)
        Me.lblChiRok.Name = "lblChiRok"
        Me.lblChiRok.Size = New System.Drawing.Size(85, 19)
        Me.lblChiRok.TabIndex = 170
        Me.lblChiRok.Text = "Liczba Roku"
        '
        'frmChi
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(990, 609)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblChiRok)
        Me.Controls.Add(Me.lblChiMiesiac)
        Me.Controls.Add(Me.lblChiDom)
        Me.Controls.Add(Me.txtChiDom)
        Me.Controls.Add(Me.txtChiMiesiac)
        Me.Controls.Add(Me.lblPodtytuł)
        Me.Controls.Add(Me.panChi)
        Me.Controls.Add(Me.lblPłeć)
        Me.Controls.Add(Me.picChi)
        Me.Controls.Add(Me.txtDataTranzytu)
        Me.Controls.Add(Me.lblDataTranzytu)
        Me.Controls.Add(Me.lblDataUrodzenia)
        Me.Controls.Add(Me.txtPłeć)
        Me.Controls.Add(Me.lblChi)
        Me.Controls.Add(Me.fraChi)
        Me.Controls.Add(Me.lblDom)
        Me.Controls.Add(Me.txtDataUrodzenia)
        Me.Controls.Add(Me.txtChiRok)
        Me.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmChi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chi"
        Me.fraChi.ResumeLayout(False)
        Me.fraChi.PerformLayout()
        Me.panChi.ResumeLayout(False)
        Me.panChi.PerformLayout()
        Me.fra8.ResumeLayout(False)
        Me.fra8.PerformLayout()
        Me.fra7.ResumeLayout(False)
        Me.fra7.PerformLayout()
        Me.fra6.ResumeLayout(False)
        Me.fra6.PerformLayout()
        Me.fra5.ResumeLayout(False)
        Me.fra5.PerformLayout()
        Me.fra4.ResumeLayout(False)
        Me.fra4.PerformLayout()
        Me.fra3.ResumeLayout(False)
        Me.fra3.PerformLayout()
        Me.fra2.ResumeLayout(False)
        Me.fra2.PerformLayout()
        Me.fra1.ResumeLayout(False)
        Me.fra1.PerformLayout()
        CType(Me.picChi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
