Partial Class frmPseudonim
    Inherits System.Windows.Forms.Form

    'UWAGA: następująca procedura jest wymagana przez Projektanta formularzy systemu Windows Forms
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPseudonim))
        Me.fraImionaNazwiska = New System.Windows.Forms.GroupBox
        Me.lblPP = New System.Windows.Forms.Label
        Me.optPodpis = New System.Windows.Forms.RadioButton
        Me.optPseudo = New System.Windows.Forms.RadioButton
        Me.lblPseud = New System.Windows.Forms.Label
        Me.lblUży = New System.Windows.Forms.Label
        Me.lblUrz = New System.Windows.Forms.Label
        Me.chkAkt6 = New System.Windows.Forms.CheckBox
        Me.chkAkt5 = New System.Windows.Forms.CheckBox
        Me.chkAkt4 = New System.Windows.Forms.CheckBox
        Me.chkAkt3 = New System.Windows.Forms.CheckBox
        Me.chkAkt2 = New System.Windows.Forms.CheckBox
        Me.chkAkt1 = New System.Windows.Forms.CheckBox
        Me.lblDrogaŻycia = New System.Windows.Forms.Label
        Me.txtDrogaŻycia = New System.Windows.Forms.Label
        Me.chkUży6 = New System.Windows.Forms.CheckBox
        Me.lblCyfra8 = New System.Windows.Forms.Label
        Me.chkUży5 = New System.Windows.Forms.CheckBox
        Me.lblCyfra7 = New System.Windows.Forms.Label
        Me.chkUży4 = New System.Windows.Forms.CheckBox
        Me.lblCyfra6 = New System.Windows.Forms.Label
        Me.chkUży3 = New System.Windows.Forms.CheckBox
        Me.lblCyfra5 = New System.Windows.Forms.Label
        Me.chkUży2 = New System.Windows.Forms.CheckBox
        Me.lblCyfra4 = New System.Windows.Forms.Label
        Me.chkUży1 = New System.Windows.Forms.CheckBox
        Me.lblCyfra3 = New System.Windows.Forms.Label
        Me.txtNazwisko3 = New System.Windows.Forms.TextBox
        Me.txtNazwisko2 = New System.Windows.Forms.TextBox
        Me.txtNazwisko1 = New System.Windows.Forms.TextBox
        Me.txtImię3 = New System.Windows.Forms.TextBox
        Me.txtImię2 = New System.Windows.Forms.TextBox
        Me.txtImię1 = New System.Windows.Forms.TextBox
        Me.lblCyfra2 = New System.Windows.Forms.Label
        Me.lblCyfra1 = New System.Windows.Forms.Label
        Me.lblCyfra0 = New System.Windows.Forms.Label
        Me.txtWibra8 = New System.Windows.Forms.TextBox
        Me.txtWibra7 = New System.Windows.Forms.TextBox
        Me.txtWibra6 = New System.Windows.Forms.TextBox
        Me.txtWibra5 = New System.Windows.Forms.TextBox
        Me.txtWibra4 = New System.Windows.Forms.TextBox
        Me.txtWibra3 = New System.Windows.Forms.TextBox
        Me.txtWibra2 = New System.Windows.Forms.TextBox
        Me.txtWibra1 = New System.Windows.Forms.TextBox
        Me.txtWibra0 = New System.Windows.Forms.TextBox
        Me.lblZawartość = New System.Windows.Forms.Label
        Me.lblWibracje = New System.Windows.Forms.Label
        Me.txtPłeć = New System.Windows.Forms.TextBox
        Me.lblPlec = New System.Windows.Forms.Label
        Me.fraPseudonim = New System.Windows.Forms.GroupBox
        Me.lblPse = New System.Windows.Forms.Label
        Me.lblLiczby = New System.Windows.Forms.Label
        Me.cmdTwórzPseudoEwe = New System.Windows.Forms.Button
        Me.cmdKorygujPseudo = New System.Windows.Forms.Button
        Me.cmdTwórzPseudoDos = New System.Windows.Forms.Button
        Me.txtZawPseudo8 = New System.Windows.Forms.TextBox
        Me.txtZawPseudo7 = New System.Windows.Forms.TextBox
        Me.txtZawPseudo6 = New System.Windows.Forms.TextBox
        Me.txtZawPseudo5 = New System.Windows.Forms.TextBox
        Me.txtZawPseudo4 = New System.Windows.Forms.TextBox
        Me.txtZawPseudo3 = New System.Windows.Forms.TextBox
        Me.lblCele = New System.Windows.Forms.Label
        Me.txtZawPseudo2 = New System.Windows.Forms.TextBox
        Me.lblPseudonim = New System.Windows.Forms.Label
        Me.txtZawPseudo1 = New System.Windows.Forms.TextBox
        Me.txtZawCałko8 = New System.Windows.Forms.TextBox
        Me.txtZawCałko7 = New System.Windows.Forms.TextBox
        Me.txtZawCałko6 = New System.Windows.Forms.TextBox
        Me.txtZawCałko5 = New System.Windows.Forms.TextBox
        Me.txtZawCałko4 = New System.Windows.Forms.TextBox
        Me.txtZawCałko3 = New System.Windows.Forms.TextBox
        Me.txtZawCałko2 = New System.Windows.Forms.TextBox
        Me.txtZawCałko1 = New System.Windows.Forms.TextBox
        Me.txtZawPseudo0 = New System.Windows.Forms.TextBox
        Me.txtZawCałko0 = New System.Windows.Forms.TextBox
        Me.lblCałkowita = New System.Windows.Forms.Label
        Me.lblZawartośćPs = New System.Windows.Forms.Label
        Me.cboCele = New System.Windows.Forms.ComboBox
        Me.txtLiczby = New System.Windows.Forms.TextBox
        Me.cboPseudonim = New System.Windows.Forms.ComboBox
        Me.fraPodpis = New System.Windows.Forms.GroupBox
        Me.lblPod = New System.Windows.Forms.Label
        Me.lblJakosc = New System.Windows.Forms.Label
        Me.cmdTwórzPodpis = New System.Windows.Forms.Button
        Me.cboPodpis = New System.Windows.Forms.ComboBox
        Me.txtJakość = New System.Windows.Forms.TextBox
        Me.cboPrzeznaczenie = New System.Windows.Forms.ComboBox
        Me.lblPodpis = New System.Windows.Forms.Label
        Me.lblPrzeznaczenie = New System.Windows.Forms.Label
        Me.cmdKorygujPodpis = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCzyść = New System.Windows.Forms.Button
        Me.cmdAkceptuj = New System.Windows.Forms.Button
        Me.cmdPowrót = New System.Windows.Forms.Button
        Me.fraImionaNazwiska.SuspendLayout()
        Me.fraPseudonim.SuspendLayout()
        Me.fraPodpis.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraImionaNazwiska
        '
        Me.fraImionaNazwiska.BackColor = System.Drawing.Color.Transparent
        Me.fraImionaNazwiska.Controls.Add(Me.lblPP)
        Me.fraImionaNazwiska.Controls.Add(Me.optPodpis)
        Me.fraImionaNazwiska.Controls.Add(Me.optPseudo)
        Me.fraImionaNazwiska.Controls.Add(Me.lblPseud)
        Me.fraImionaNazwiska.Controls.Add(Me.lblUży)
        Me.fraImionaNazwiska.Controls.Add(Me.lblUrz)
        Me.fraImionaNazwiska.Controls.Add(Me.chkAkt6)
        Me.fraImionaNazwiska.Controls.Add(Me.chkAkt5)
        Me.fraImionaNazwiska.Controls.Add(Me.chkAkt4)
        Me.fraImionaNazwiska.Controls.Add(Me.chkAkt3)
        Me.fraImionaNazwiska.Controls.Add(Me.chkAkt2)
        Me.fraImionaNazwiska.Controls.Add(Me.chkAkt1)
        Me.fraImionaNazwiska.Controls.Add(Me.lblDrogaŻycia)
        Me.fraImionaNazwiska.Controls.Add(Me.txtDrogaŻycia)
        Me.fraImionaNazwiska.Controls.Add(Me.chkUży6)
        Me.fraImionaNazwiska.Controls.Add(Me.lblCyfra8)
        Me.fraImionaNazwiska.Controls.Add(Me.chkUży5)
        Me.fraImionaNazwiska.Controls.Add(Me.lblCyfra7)
        Me.fraImionaNazwiska.Controls.Add(Me.chkUży4)
        Me.fraImionaNazwiska.Controls.Add(Me.lblCyfra6)
        Me.fraImionaNazwiska.Controls.Add(Me.chkUży3)
        Me.fraImionaNazwiska.Controls.Add(Me.lblCyfra5)
        Me.fraImionaNazwiska.Controls.Add(Me.chkUży2)
        Me.fraImionaNazwiska.Controls.Add(Me.lblCyfra4)
        Me.fraImionaNazwiska.Controls.Add(Me.chkUży1)
        Me.fraImionaNazwiska.Controls.Add(Me.lblCyfra3)
        Me.fraImionaNazwiska.Controls.Add(Me.txtNazwisko3)
        Me.fraImionaNazwiska.Controls.Add(Me.txtNazwisko2)
        Me.fraImionaNazwiska.Controls.Add(Me.txtNazwisko1)
        Me.fraImionaNazwiska.Controls.Add(Me.txtImię3)
        Me.fraImionaNazwiska.Controls.Add(Me.txtImię2)
        Me.fraImionaNazwiska.Controls.Add(Me.txtImię1)
        Me.fraImionaNazwiska.Controls.Add(Me.lblCyfra2)
        Me.fraImionaNazwiska.Controls.Add(Me.lblCyfra1)
        Me.fraImionaNazwiska.Controls.Add(Me.lblCyfra0)
        Me.fraImionaNazwiska.Controls.Add(Me.txtWibra8)
        Me.fraImionaNazwiska.Controls.Add(Me.txtWibra7)
        Me.fraImionaNazwiska.Controls.Add(Me.txtWibra6)
        Me.fraImionaNazwiska.Controls.Add(Me.txtWibra5)
        Me.fraImionaNazwiska.Controls.Add(Me.txtWibra4)
        Me.fraImionaNazwiska.Controls.Add(Me.txtWibra3)
        Me.fraImionaNazwiska.Controls.Add(Me.txtWibra2)
        Me.fraImionaNazwiska.Controls.Add(Me.txtWibra1)
        Me.fraImionaNazwiska.Controls.Add(Me.txtWibra0)
        Me.fraImionaNazwiska.Controls.Add(Me.lblZawartość)
        Me.fraImionaNazwiska.Controls.Add(Me.lblWibracje)
        Me.fraImionaNazwiska.Controls.Add(Me.txtPłeć)
        Me.fraImionaNazwiska.Controls.Add(Me.lblPlec)
        Me.fraImionaNazwiska.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraImionaNazwiska.ForeColor = System.Drawing.Color.Red
        Me.fraImionaNazwiska.Location = New System.Drawing.Point(12, 17)
        Me.fraImionaNazwiska.Name = "fraImionaNazwiska"
        Me.fraImionaNazwiska.Size = New System.Drawing.Size(539, 362)
        Me.fraImionaNazwiska.TabIndex = 0
        Me.fraImionaNazwiska.TabStop = False
        Me.fraImionaNazwiska.Text = "Imiona i Nazwiska"
        '
        'lblPP
        '
        Me.lblPP.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPP.ForeColor = System.Drawing.Color.White
        Me.lblPP.Location = New System.Drawing.Point(15, 329)
        Me.lblPP.Name = "lblPP"
        Me.lblPP.Size = New System.Drawing.Size(203, 19)
        Me.lblPP.TabIndex = 318
        Me.lblPP.Text = "UŻYWANYCH"
        '
        'optPodpis
        '
        Me.optPodpis.AutoSize = True
        Me.optPodpis.Checked = True
        Me.optPodpis.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optPodpis.Location = New System.Drawing.Point(402, 20)
        Me.optPodpis.Name = "optPodpis"
        Me.optPodpis.Size = New System.Drawing.Size(118, 22)
        Me.optPodpis.TabIndex = 317
        Me.optPodpis.TabStop = True
        Me.optPodpis.Text = "Twórz podpis"
        Me.optPodpis.UseVisualStyleBackColor = True
        '
        'optPseudo
        '
        Me.optPseudo.AutoSize = True
        Me.optPseudo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optPseudo.Location = New System.Drawing.Point(225, 20)
        Me.optPseudo.Name = "optPseudo"
        Me.optPseudo.Size = New System.Drawing.Size(147, 22)
        Me.optPseudo.TabIndex = 175
        Me.optPseudo.Text = "Twórz pseudonim"
        Me.optPseudo.UseVisualStyleBackColor = True
        '
        'lblPseud
        '
        Me.lblPseud.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseud.ForeColor = System.Drawing.Color.Red
        Me.lblPseud.Location = New System.Drawing.Point(6, 28)
        Me.lblPseud.Name = "lblPseud"
        Me.lblPseud.Size = New System.Drawing.Size(93, 32)
        Me.lblPseud.TabIndex = 316
        Me.lblPseud.Text = " Pseudonim"
        '
        'lblUży
        '
        Me.lblUży.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUży.ForeColor = System.Drawing.Color.White
        Me.lblUży.Location = New System.Drawing.Point(83, 60)
        Me.lblUży.Name = "lblUży"
        Me.lblUży.Size = New System.Drawing.Size(93, 19)
        Me.lblUży.TabIndex = 314
        Me.lblUży.Text = "Używane"
        '
        'lblUrz
        '
        Me.lblUrz.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUrz.ForeColor = System.Drawing.Color.White
        Me.lblUrz.Location = New System.Drawing.Point(6, 60)
        Me.lblUrz.Name = "lblUrz"
        Me.lblUrz.Size = New System.Drawing.Size(132, 19)
        Me.lblUrz.TabIndex = 313
        Me.lblUrz.Text = "Urzędowe"
        '
        'chkAkt6
        '
        Me.chkAkt6.AutoSize = True
        Me.chkAkt6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkAkt6.ForeColor = System.Drawing.Color.White
        Me.chkAkt6.Location = New System.Drawing.Point(18, 259)
        Me.chkAkt6.Name = "chkAkt6"
        Me.chkAkt6.Size = New System.Drawing.Size(15, 14)
        Me.chkAkt6.TabIndex = 312
        Me.chkAkt6.UseVisualStyleBackColor = True
        '
        'chkAkt5
        '
        Me.chkAkt5.AutoSize = True
        Me.chkAkt5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkAkt5.ForeColor = System.Drawing.Color.White
        Me.chkAkt5.Location = New System.Drawing.Point(18, 230)
        Me.chkAkt5.Name = "chkAkt5"
        Me.chkAkt5.Size = New System.Drawing.Size(15, 14)
        Me.chkAkt5.TabIndex = 311
        Me.chkAkt5.UseVisualStyleBackColor = True
        '
        'chkAkt4
        '
        Me.chkAkt4.AutoSize = True
        Me.chkAkt4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkAkt4.ForeColor = System.Drawing.Color.White
        Me.chkAkt4.Location = New System.Drawing.Point(18, 197)
        Me.chkAkt4.Name = "chkAkt4"
        Me.chkAkt4.Size = New System.Drawing.Size(15, 14)
        Me.chkAkt4.TabIndex = 310
        Me.chkAkt4.UseVisualStyleBackColor = True
        '
        'chkAkt3
        '
        Me.chkAkt3.AutoSize = True
        Me.chkAkt3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkAkt3.ForeColor = System.Drawing.Color.White
        Me.chkAkt3.Location = New System.Drawing.Point(18, 159)
        Me.chkAkt3.Name = "chkAkt3"
        Me.chkAkt3.Size = New System.Drawing.Size(15, 14)
        Me.chkAkt3.TabIndex = 309
        Me.chkAkt3.UseVisualStyleBackColor = True
        '
        'chkAkt2
        '
        Me.chkAkt2.AutoSize = True
        Me.chkAkt2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkAkt2.ForeColor = System.Drawing.Color.White
        Me.chkAkt2.Location = New System.Drawing.Point(18, 128)
        Me.chkAkt2.Name = "chkAkt2"
        Me.chkAkt2.Size = New System.Drawing.Size(15, 14)
        Me.chkAkt2.TabIndex = 308
        Me.chkAkt2.UseVisualStyleBackColor = True
        '
        'chkAkt1
        '
        Me.chkAkt1.AutoSize = True
        Me.chkAkt1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkAkt1.ForeColor = System.Drawing.Color.White
        Me.chkAkt1.Location = New System.Drawing.Point(18, 98)
        Me.chkAkt1.Name = "chkAkt1"
        Me.chkAkt1.Size = New System.Drawing.Size(15, 14)
        Me.chkAkt1.TabIndex = 307
        Me.chkAkt1.UseVisualStyleBackColor = True
        '
        'lblDrogaŻycia
        '
        Me.lblDrogaŻycia.AutoSize = True
        Me.lblDrogaŻycia.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDrogaŻycia.ForeColor = System.Drawing.Color.White
        Me.lblDrogaŻycia.Location = New System.Drawing.Point(375, 56)
        Me.lblDrogaŻycia.Name = "lblDrogaŻycia"
        Me.lblDrogaŻycia.Size = New System.Drawing.Size(86, 17)
        Me.lblDrogaŻycia.TabIndex = 306
        Me.lblDrogaŻycia.Text = "Droga Życia"
        '
        'txtDrogaŻycia
        '
        Me.txtDrogaŻycia.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDrogaŻycia.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtDrogaŻycia.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDrogaŻycia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDrogaŻycia.Location = New System.Drawing.Point(480, 50)
        Me.txtDrogaŻycia.Name = "txtDrogaŻycia"
        Me.txtDrogaŻycia.Size = New System.Drawing.Size(39, 29)
        Me.txtDrogaŻycia.TabIndex = 305
        Me.txtDrogaŻycia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkUży6
        '
        Me.chkUży6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkUży6.ForeColor = System.Drawing.Color.White
        Me.chkUży6.Location = New System.Drawing.Point(83, 256)
        Me.chkUży6.Name = "chkUży6"
        Me.chkUży6.Size = New System.Drawing.Size(140, 21)
        Me.chkUży6.TabIndex = 112
        Me.chkUży6.Text = "Trzecie Nazwisko"
        Me.chkUży6.UseVisualStyleBackColor = True
        '
        'lblCyfra8
        '
        Me.lblCyfra8.AutoSize = True
        Me.lblCyfra8.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCyfra8.ForeColor = System.Drawing.Color.White
        Me.lblCyfra8.Location = New System.Drawing.Point(495, 290)
        Me.lblCyfra8.Name = "lblCyfra8"
        Me.lblCyfra8.Size = New System.Drawing.Size(16, 17)
        Me.lblCyfra8.TabIndex = 168
        Me.lblCyfra8.Text = "9"
        '
        'chkUży5
        '
        Me.chkUży5.AutoSize = True
        Me.chkUży5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkUży5.ForeColor = System.Drawing.Color.White
        Me.chkUży5.Location = New System.Drawing.Point(83, 225)
        Me.chkUży5.Name = "chkUży5"
        Me.chkUży5.Size = New System.Drawing.Size(137, 21)
        Me.chkUży5.TabIndex = 111
        Me.chkUży5.Text = "Drugie Nazwisko"
        Me.chkUży5.UseVisualStyleBackColor = True
        '
        'lblCyfra7
        '
        Me.lblCyfra7.AutoSize = True
        Me.lblCyfra7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCyfra7.ForeColor = System.Drawing.Color.White
        Me.lblCyfra7.Location = New System.Drawing.Point(462, 290)
        Me.lblCyfra7.Name = "lblCyfra7"
        Me.lblCyfra7.Size = New System.Drawing.Size(16, 17)
        Me.lblCyfra7.TabIndex = 167
        Me.lblCyfra7.Text = "8"
        '
        'chkUży4
        '
        Me.chkUży4.AutoSize = True
        Me.chkUży4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkUży4.ForeColor = System.Drawing.Color.White
        Me.chkUży4.Location = New System.Drawing.Point(83, 194)
        Me.chkUży4.Name = "chkUży4"
        Me.chkUży4.Size = New System.Drawing.Size(90, 21)
        Me.chkUży4.TabIndex = 110
        Me.chkUży4.Text = "Nazwisko"
        Me.chkUży4.UseVisualStyleBackColor = True
        '
        'lblCyfra6
        '
        Me.lblCyfra6.AutoSize = True
        Me.lblCyfra6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCyfra6.ForeColor = System.Drawing.Color.White
        Me.lblCyfra6.Location = New System.Drawing.Point(429, 290)
        Me.lblCyfra6.Name = "lblCyfra6"
        Me.lblCyfra6.Size = New System.Drawing.Size(16, 17)
        Me.lblCyfra6.TabIndex = 166
        Me.lblCyfra6.Text = "7"
        '
        'chkUży3
        '
        Me.chkUży3.AutoSize = True
        Me.chkUży3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkUży3.ForeColor = System.Drawing.Color.White
        Me.chkUży3.Location = New System.Drawing.Point(83, 158)
        Me.chkUży3.Name = "chkUży3"
        Me.chkUży3.Size = New System.Drawing.Size(106, 21)
        Me.chkUży3.TabIndex = 109
        Me.chkUży3.Text = "Trzecie Imię"
        Me.chkUży3.UseVisualStyleBackColor = True
        '
        'lblCyfra5
        '
        Me.lblCyfra5.AutoSize = True
        Me.lblCyfra5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCyfra5.ForeColor = System.Drawing.Color.White
        Me.lblCyfra5.Location = New System.Drawing.Point(396, 290)
        Me.lblCyfra5.Name = "lblCyfra5"
        Me.lblCyfra5.Size = New System.Drawing.Size(16, 17)
        Me.lblCyfra5.TabIndex = 165
        Me.lblCyfra5.Text = "6"
        '
        'chkUży2
        '
        Me.chkUży2.AutoSize = True
        Me.chkUży2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkUży2.ForeColor = System.Drawing.Color.White
        Me.chkUży2.Location = New System.Drawing.Point(83, 125)
        Me.chkUży2.Name = "chkUży2"
        Me.chkUży2.Size = New System.Drawing.Size(101, 21)
        Me.chkUży2.TabIndex = 108
        Me.chkUży2.Text = "Drugie Imię"
        Me.chkUży2.UseVisualStyleBackColor = True
        '
        'lblCyfra4
        '
        Me.lblCyfra4.AutoSize = True
        Me.lblCyfra4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCyfra4.ForeColor = System.Drawing.Color.White
        Me.lblCyfra4.Location = New System.Drawing.Point(363, 290)
        Me.lblCyfra4.Name = "lblCyfra4"
        Me.lblCyfra4.Size = New System.Drawing.Size(16, 17)
        Me.lblCyfra4.TabIndex = 164
        Me.lblCyfra4.Text = "5"
        '
        'chkUży1
        '
        Me.chkUży1.AutoSize = True
        Me.chkUży1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkUży1.ForeColor = System.Drawing.Color.White
        Me.chkUży1.Location = New System.Drawing.Point(83, 94)
        Me.chkUży1.Name = "chkUży1"
        Me.chkUży1.Size = New System.Drawing.Size(54, 21)
        Me.chkUży1.TabIndex = 107
        Me.chkUży1.Text = "Imię"
        Me.chkUży1.UseVisualStyleBackColor = True
        '
        'lblCyfra3
        '
        Me.lblCyfra3.AutoSize = True
        Me.lblCyfra3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCyfra3.ForeColor = System.Drawing.Color.White
        Me.lblCyfra3.Location = New System.Drawing.Point(330, 290)
        Me.lblCyfra3.Name = "lblCyfra3"
        Me.lblCyfra3.Size = New System.Drawing.Size(16, 17)
        Me.lblCyfra3.TabIndex = 163
        Me.lblCyfra3.Text = "4"
        '
        'txtNazwisko3
        '
        Me.txtNazwisko3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNazwisko3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazwisko3.Location = New System.Drawing.Point(225, 250)
        Me.txtNazwisko3.Name = "txtNazwisko3"
        Me.txtNazwisko3.Size = New System.Drawing.Size(295, 29)
        Me.txtNazwisko3.TabIndex = 131
        Me.txtNazwisko3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNazwisko2
        '
        Me.txtNazwisko2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNazwisko2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazwisko2.Location = New System.Drawing.Point(225, 219)
        Me.txtNazwisko2.Name = "txtNazwisko2"
        Me.txtNazwisko2.Size = New System.Drawing.Size(295, 29)
        Me.txtNazwisko2.TabIndex = 130
        Me.txtNazwisko2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNazwisko1
        '
        Me.txtNazwisko1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNazwisko1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazwisko1.Location = New System.Drawing.Point(225, 188)
        Me.txtNazwisko1.Name = "txtNazwisko1"
        Me.txtNazwisko1.Size = New System.Drawing.Size(295, 29)
        Me.txtNazwisko1.TabIndex = 129
        Me.txtNazwisko1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtImię3
        '
        Me.txtImię3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtImię3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtImię3.Location = New System.Drawing.Point(225, 150)
        Me.txtImię3.Name = "txtImię3"
        Me.txtImię3.Size = New System.Drawing.Size(295, 29)
        Me.txtImię3.TabIndex = 128
        Me.txtImię3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtImię2
        '
        Me.txtImię2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtImię2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtImię2.Location = New System.Drawing.Point(225, 119)
        Me.txtImię2.Name = "txtImię2"
        Me.txtImię2.Size = New System.Drawing.Size(295, 29)
        Me.txtImię2.TabIndex = 127
        Me.txtImię2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtImię1
        '
        Me.txtImię1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtImię1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtImię1.Location = New System.Drawing.Point(225, 88)
        Me.txtImię1.Name = "txtImię1"
        Me.txtImię1.Size = New System.Drawing.Size(295, 29)
        Me.txtImię1.TabIndex = 126
        Me.txtImię1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCyfra2
        '
        Me.lblCyfra2.AutoSize = True
        Me.lblCyfra2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCyfra2.ForeColor = System.Drawing.Color.White
        Me.lblCyfra2.Location = New System.Drawing.Point(297, 290)
        Me.lblCyfra2.Name = "lblCyfra2"
        Me.lblCyfra2.Size = New System.Drawing.Size(16, 17)
        Me.lblCyfra2.TabIndex = 162
        Me.lblCyfra2.Text = "3"
        '
        'lblCyfra1
        '
        Me.lblCyfra1.AutoSize = True
        Me.lblCyfra1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCyfra1.ForeColor = System.Drawing.Color.White
        Me.lblCyfra1.Location = New System.Drawing.Point(264, 290)
        Me.lblCyfra1.Name = "lblCyfra1"
        Me.lblCyfra1.Size = New System.Drawing.Size(16, 17)
        Me.lblCyfra1.TabIndex = 161
        Me.lblCyfra1.Text = "2"
        '
        'lblCyfra0
        '
        Me.lblCyfra0.AutoSize = True
        Me.lblCyfra0.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCyfra0.ForeColor = System.Drawing.Color.White
        Me.lblCyfra0.Location = New System.Drawing.Point(231, 290)
        Me.lblCyfra0.Name = "lblCyfra0"
        Me.lblCyfra0.Size = New System.Drawing.Size(16, 17)
        Me.lblCyfra0.TabIndex = 160
        Me.lblCyfra0.Text = "1"
        '
        'txtWibra8
        '
        Me.txtWibra8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtWibra8.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtWibra8.Location = New System.Drawing.Point(488, 312)
        Me.txtWibra8.Name = "txtWibra8"
        Me.txtWibra8.ReadOnly = True
        Me.txtWibra8.Size = New System.Drawing.Size(31, 29)
        Me.txtWibra8.TabIndex = 159
        Me.txtWibra8.Text = "0"
        Me.txtWibra8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtWibra7
        '
        Me.txtWibra7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtWibra7.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtWibra7.Location = New System.Drawing.Point(455, 312)
        Me.txtWibra7.Name = "txtWibra7"
        Me.txtWibra7.ReadOnly = True
        Me.txtWibra7.Size = New System.Drawing.Size(31, 29)
        Me.txtWibra7.TabIndex = 158
        Me.txtWibra7.Text = "0"
        Me.txtWibra7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtWibra6
        '
        Me.txtWibra6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtWibra6.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtWibra6.Location = New System.Drawing.Point(422, 312)
        Me.txtWibra6.Name = "txtWibra6"
        Me.txtWibra6.ReadOnly = True
        Me.txtWibra6.Size = New System.Drawing.Size(31, 29)
        Me.txtWibra6.TabIndex = 157
        Me.txtWibra6.Text = "0"
        Me.txtWibra6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtWibra5
        '
        Me.txtWibra5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtWibra5.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtWibra5.Location = New System.Drawing.Point(389, 312)
        Me.txtWibra5.Name = "txtWibra5"
        Me.txtWibra5.ReadOnly = True
        Me.txtWibra5.Size = New System.Drawing.Size(31, 29)
        Me.txtWibra5.TabIndex = 156
        Me.txtWibra5.Text = "0"
        Me.txtWibra5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtWibra4
        '
        Me.txtWibra4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtWibra4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtWibra4.Location = New System.Drawing.Point(356, 312)
        Me.txtWibra4.Name = "txtWibra4"
        Me.txtWibra4.ReadOnly = True
        Me.txtWibra4.Size = New System.Drawing.Size(31, 29)
        Me.txtWibra4.TabIndex = 155
        Me.txtWibra4.Text = "0"
        Me.txtWibra4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtWibra3
        '
        Me.txtWibra3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtWibra3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtWibra3.Location = New System.Drawing.Point(323, 312)
        Me.txtWibra3.Name = "txtWibra3"
        Me.txtWibra3.ReadOnly = True
        Me.txtWibra3.Size = New System.Drawing.Size(31, 29)
        Me.txtWibra3.TabIndex = 154
        Me.txtWibra3.Text = "0"
        Me.txtWibra3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtWibra2
        '
        Me.txtWibra2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtWibra2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtWibra2.Location = New System.Drawing.Point(290, 312)
        Me.txtWibra2.Name = "txtWibra2"
        Me.txtWibra2.ReadOnly = True
        Me.txtWibra2.Size = New System.Drawing.Size(31, 29)
        Me.txtWibra2.TabIndex = 153
        Me.txtWibra2.Text = "0"
        Me.txtWibra2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtWibra1
        '
        Me.txtWibra1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtWibra1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtWibra1.Location = New System.Drawing.Point(257, 312)
        Me.txtWibra1.Name = "txtWibra1"
        Me.txtWibra1.ReadOnly = True
        Me.txtWibra1.Size = New System.Drawing.Size(31, 29)
        Me.txtWibra1.TabIndex = 152
        Me.txtWibra1.Text = "0"
        Me.txtWibra1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtWibra0
        '
        Me.txtWibra0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtWibra0.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtWibra0.Location = New System.Drawing.Point(224, 312)
        Me.txtWibra0.Name = "txtWibra0"
        Me.txtWibra0.ReadOnly = True
        Me.txtWibra0.Size = New System.Drawing.Size(31, 29)
        Me.txtWibra0.TabIndex = 151
        Me.txtWibra0.Text = "0"
        Me.txtWibra0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblZawartość
        '
        Me.lblZawartość.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblZawartość.ForeColor = System.Drawing.Color.White
        Me.lblZawartość.Location = New System.Drawing.Point(15, 312)
        Me.lblZawartość.Name = "lblZawartość"
        Me.lblZawartość.Size = New System.Drawing.Size(180, 17)
        Me.lblZawartość.TabIndex = 121
        Me.lblZawartość.Text = "Zawartość imion i nazwisk"
        '
        'lblWibracje
        '
        Me.lblWibracje.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblWibracje.ForeColor = System.Drawing.Color.White
        Me.lblWibracje.Location = New System.Drawing.Point(15, 290)
        Me.lblWibracje.Name = "lblWibracje"
        Me.lblWibracje.Size = New System.Drawing.Size(93, 19)
        Me.lblWibracje.TabIndex = 120
        Me.lblWibracje.Text = "Wibracje liter"
        '
        'txtPłeć
        '
        Me.txtPłeć.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPłeć.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPłeć.Location = New System.Drawing.Point(267, 49)
        Me.txtPłeć.Name = "txtPłeć"
        Me.txtPłeć.Size = New System.Drawing.Size(31, 29)
        Me.txtPłeć.TabIndex = 304
        Me.txtPłeć.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPlec
        '
        Me.lblPlec.AutoSize = True
        Me.lblPlec.BackColor = System.Drawing.Color.Transparent
        Me.lblPlec.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPlec.ForeColor = System.Drawing.Color.White
        Me.lblPlec.Location = New System.Drawing.Point(222, 56)
        Me.lblPlec.Name = "lblPlec"
        Me.lblPlec.Size = New System.Drawing.Size(37, 17)
        Me.lblPlec.TabIndex = 1
        Me.lblPlec.Text = "Płeć"
        '
        'fraPseudonim
        '
        Me.fraPseudonim.BackColor = System.Drawing.Color.Transparent
        Me.fraPseudonim.Controls.Add(Me.lblPse)
        Me.fraPseudonim.Controls.Add(Me.lblLiczby)
        Me.fraPseudonim.Controls.Add(Me.cmdTwórzPseudoEwe)
        Me.fraPseudonim.Controls.Add(Me.cmdKorygujPseudo)
        Me.fraPseudonim.Controls.Add(Me.cmdTwórzPseudoDos)
        Me.fraPseudonim.Controls.Add(Me.txtZawPseudo8)
        Me.fraPseudonim.Controls.Add(Me.txtZawPseudo7)
        Me.fraPseudonim.Controls.Add(Me.txtZawPseudo6)
        Me.fraPseudonim.Controls.Add(Me.txtZawPseudo5)
        Me.fraPseudonim.Controls.Add(Me.txtZawPseudo4)
        Me.fraPseudonim.Controls.Add(Me.txtZawPseudo3)
        Me.fraPseudonim.Controls.Add(Me.lblCele)
        Me.fraPseudonim.Controls.Add(Me.txtZawPseudo2)
        Me.fraPseudonim.Controls.Add(Me.lblPseudonim)
        Me.fraPseudonim.Controls.Add(Me.txtZawPseudo1)
        Me.fraPseudonim.Controls.Add(Me.txtZawCałko8)
        Me.fraPseudonim.Controls.Add(Me.txtZawCałko7)
        Me.fraPseudonim.Controls.Add(Me.txtZawCałko6)
        Me.fraPseudonim.Controls.Add(Me.txtZawCałko5)
        Me.fraPseudonim.Controls.Add(Me.txtZawCałko4)
        Me.fraPseudonim.Controls.Add(Me.txtZawCałko3)
        Me.fraPseudonim.Controls.Add(Me.txtZawCałko2)
        Me.fraPseudonim.Controls.Add(Me.txtZawCałko1)
        Me.fraPseudonim.Controls.Add(Me.txtZawPseudo0)
        Me.fraPseudonim.Controls.Add(Me.txtZawCałko0)
        Me.fraPseudonim.Controls.Add(Me.lblCałkowita)
        Me.fraPseudonim.Controls.Add(Me.lblZawartośćPs)
        Me.fraPseudonim.Controls.Add(Me.cboCele)
        Me.fraPseudonim.Controls.Add(Me.txtLiczby)
        Me.fraPseudonim.Controls.Add(Me.cboPseudonim)
        Me.fraPseudonim.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraPseudonim.ForeColor = System.Drawing.Color.Red
        Me.fraPseudonim.Location = New System.Drawing.Point(12, 400)
        Me.fraPseudonim.Name = "fraPseudonim"
        Me.fraPseudonim.Size = New System.Drawing.Size(747, 203)
        Me.fraPseudonim.TabIndex = 1
        Me.fraPseudonim.TabStop = False
        Me.fraPseudonim.Text = "Pseudonim                                             "
        '
        'lblPse
        '
        Me.lblPse.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPse.ForeColor = System.Drawing.Color.White
        Me.lblPse.Location = New System.Drawing.Point(120, 2)
        Me.lblPse.Name = "lblPse"
        Me.lblPse.Size = New System.Drawing.Size(201, 19)
        Me.lblPse.TabIndex = 319
        Me.lblPse.Text = "Imiona i nazwiska urzędowe"
        '
        'lblLiczby
        '
        Me.lblLiczby.AutoSize = True
        Me.lblLiczby.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblLiczby.ForeColor = System.Drawing.Color.White
        Me.lblLiczby.Location = New System.Drawing.Point(15, 165)
        Me.lblLiczby.Name = "lblLiczby"
        Me.lblLiczby.Size = New System.Drawing.Size(313, 17)
        Me.lblLiczby.TabIndex = 173
        Me.lblLiczby.Text = "Jakość Pseudonimu według Ewy.Lipy"
        '
        'cmdTwórzPseudoEwe
        '
        Me.cmdTwórzPseudoEwe.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTwórzPseudoEwe.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdTwórzPseudoEwe.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdTwórzPseudoEwe.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdTwórzPseudoEwe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTwórzPseudoEwe.Location = New System.Drawing.Point(578, 80)
        Me.cmdTwórzPseudoEwe.Name = "cmdTwórzPseudoEwe"
        Me.cmdTwórzPseudoEwe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdTwórzPseudoEwe.Size = New System.Drawing.Size(148, 46)
        Me.cmdTwórzPseudoEwe.TabIndex = 172
        Me.cmdTwórzPseudoEwe.Text = "Twórz Pseudonimy Ewentualne"
        Me.cmdTwórzPseudoEwe.UseVisualStyleBackColor = False
        '
        'cmdKorygujPseudo
        '
        Me.cmdKorygujPseudo.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKorygujPseudo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdKorygujPseudo.Enabled = False
        Me.cmdKorygujPseudo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdKorygujPseudo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdKorygujPseudo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKorygujPseudo.Location = New System.Drawing.Point(578, 130)
        Me.cmdKorygujPseudo.Name = "cmdKorygujPseudo"
        Me.cmdKorygujPseudo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKorygujPseudo.Size = New System.Drawing.Size(148, 46)
        Me.cmdKorygujPseudo.TabIndex = 171
        Me.cmdKorygujPseudo.Text = "Koryguj Utworzony Pseudonim"
        Me.cmdKorygujPseudo.UseVisualStyleBackColor = False
        '
        'cmdTwórzPseudoDos
        '
        Me.cmdTwórzPseudoDos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTwórzPseudoDos.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdTwórzPseudoDos.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdTwórzPseudoDos.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdTwórzPseudoDos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTwórzPseudoDos.Location = New System.Drawing.Point(578, 31)
        Me.cmdTwórzPseudoDos.Name = "cmdTwórzPseudoDos"
        Me.cmdTwórzPseudoDos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdTwórzPseudoDos.Size = New System.Drawing.Size(148, 46)
        Me.cmdTwórzPseudoDos.TabIndex = 170
        Me.cmdTwórzPseudoDos.Text = "Twórz Pseudonimy Doskonałe"
        Me.cmdTwórzPseudoDos.UseVisualStyleBackColor = False
        '
        'txtZawPseudo8
        '
        Me.txtZawPseudo8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZawPseudo8.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZawPseudo8.Location = New System.Drawing.Point(488, 24)
        Me.txtZawPseudo8.Name = "txtZawPseudo8"
        Me.txtZawPseudo8.ReadOnly = True
        Me.txtZawPseudo8.Size = New System.Drawing.Size(31, 29)
        Me.txtZawPseudo8.TabIndex = 169
        Me.txtZawPseudo8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZawPseudo7
        '
        Me.txtZawPseudo7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZawPseudo7.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZawPseudo7.Location = New System.Drawing.Point(455, 24)
        Me.txtZawPseudo7.Name = "txtZawPseudo7"
        Me.txtZawPseudo7.ReadOnly = True
        Me.txtZawPseudo7.Size = New System.Drawing.Size(31, 29)
        Me.txtZawPseudo7.TabIndex = 168
        Me.txtZawPseudo7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZawPseudo6
        '
        Me.txtZawPseudo6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZawPseudo6.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZawPseudo6.Location = New System.Drawing.Point(422, 24)
        Me.txtZawPseudo6.Name = "txtZawPseudo6"
        Me.txtZawPseudo6.ReadOnly = True
        Me.txtZawPseudo6.Size = New System.Drawing.Size(31, 29)
        Me.txtZawPseudo6.TabIndex = 167
        Me.txtZawPseudo6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZawPseudo5
        '
        Me.txtZawPseudo5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZawPseudo5.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZawPseudo5.Location = New System.Drawing.Point(389, 24)
        Me.txtZawPseudo5.Name = "txtZawPseudo5"
        Me.txtZawPseudo5.ReadOnly = True
        Me.txtZawPseudo5.Size = New System.Drawing.Size(31, 29)
        Me.txtZawPseudo5.TabIndex = 166
        Me.txtZawPseudo5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZawPseudo4
        '
        Me.txtZawPseudo4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZawPseudo4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZawPseudo4.Location = New System.Drawing.Point(356, 24)
        Me.txtZawPseudo4.Name = "txtZawPseudo4"
        Me.txtZawPseudo4.ReadOnly = True
        Me.txtZawPseudo4.Size = New System.Drawing.Size(31, 29)
        Me.txtZawPseudo4.TabIndex = 165
        Me.txtZawPseudo4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZawPseudo3
        '
        Me.txtZawPseudo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZawPseudo3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZawPseudo3.Location = New System.Drawing.Point(323, 24)
        Me.txtZawPseudo3.Name = "txtZawPseudo3"
        Me.txtZawPseudo3.ReadOnly = True
        Me.txtZawPseudo3.Size = New System.Drawing.Size(31, 29)
        Me.txtZawPseudo3.TabIndex = 164
        Me.txtZawPseudo3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCele
        '
        Me.lblCele.AutoSize = True
        Me.lblCele.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCele.ForeColor = System.Drawing.Color.White
        Me.lblCele.Location = New System.Drawing.Point(15, 107)
        Me.lblCele.Name = "lblCele"
        Me.lblCele.Size = New System.Drawing.Size(316, 17)
        Me.lblCele.TabIndex = 122
        Me.lblCele.Text = "Liczba Duszy, Liczba Realizacji, Cele Ekspresji"
        '
        'txtZawPseudo2
        '
        Me.txtZawPseudo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZawPseudo2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZawPseudo2.Location = New System.Drawing.Point(290, 24)
        Me.txtZawPseudo2.Name = "txtZawPseudo2"
        Me.txtZawPseudo2.ReadOnly = True
        Me.txtZawPseudo2.Size = New System.Drawing.Size(31, 29)
        Me.txtZawPseudo2.TabIndex = 163
        Me.txtZawPseudo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPseudonim
        '
        Me.lblPseudonim.AutoSize = True
        Me.lblPseudonim.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPseudonim.ForeColor = System.Drawing.Color.White
        Me.lblPseudonim.Location = New System.Drawing.Point(15, 136)
        Me.lblPseudonim.Name = "lblPseudonim"
        Me.lblPseudonim.Size = New System.Drawing.Size(152, 17)
        Me.lblPseudonim.TabIndex = 125
        Me.lblPseudonim.Text = "Obecnyny Pseudonim"
        '
        'txtZawPseudo1
        '
        Me.txtZawPseudo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZawPseudo1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZawPseudo1.Location = New System.Drawing.Point(257, 24)
        Me.txtZawPseudo1.Name = "txtZawPseudo1"
        Me.txtZawPseudo1.ReadOnly = True
        Me.txtZawPseudo1.Size = New System.Drawing.Size(31, 29)
        Me.txtZawPseudo1.TabIndex = 162
        Me.txtZawPseudo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZawCałko8
        '
        Me.txtZawCałko8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZawCałko8.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZawCałko8.Location = New System.Drawing.Point(488, 55)
        Me.txtZawCałko8.Name = "txtZawCałko8"
        Me.txtZawCałko8.ReadOnly = True
        Me.txtZawCałko8.Size = New System.Drawing.Size(31, 29)
        Me.txtZawCałko8.TabIndex = 161
        Me.txtZawCałko8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZawCałko7
        '
        Me.txtZawCałko7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZawCałko7.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZawCałko7.Location = New System.Drawing.Point(455, 55)
        Me.txtZawCałko7.Name = "txtZawCałko7"
        Me.txtZawCałko7.ReadOnly = True
        Me.txtZawCałko7.Size = New System.Drawing.Size(31, 29)
        Me.txtZawCałko7.TabIndex = 160
        Me.txtZawCałko7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZawCałko6
        '
        Me.txtZawCałko6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZawCałko6.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZawCałko6.Location = New System.Drawing.Point(422, 55)
        Me.txtZawCałko6.Name = "txtZawCałko6"
        Me.txtZawCałko6.ReadOnly = True
        Me.txtZawCałko6.Size = New System.Drawing.Size(31, 29)
        Me.txtZawCałko6.TabIndex = 159
        Me.txtZawCałko6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZawCałko5
        '
        Me.txtZawCałko5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZawCałko5.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZawCałko5.Location = New System.Drawing.Point(389, 55)
        Me.txtZawCałko5.Name = "txtZawCałko5"
        Me.txtZawCałko5.ReadOnly = True
        Me.txtZawCałko5.Size = New System.Drawing.Size(31, 29)
        Me.txtZawCałko5.TabIndex = 158
        Me.txtZawCałko5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZawCałko4
        '
        Me.txtZawCałko4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZawCałko4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZawCałko4.Location = New System.Drawing.Point(356, 55)
        Me.txtZawCałko4.Name = "txtZawCałko4"
        Me.txtZawCałko4.ReadOnly = True
        Me.txtZawCałko4.Size = New System.Drawing.Size(31, 29)
        Me.txtZawCałko4.TabIndex = 157
        Me.txtZawCałko4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZawCałko3
        '
        Me.txtZawCałko3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZawCałko3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZawCałko3.Location = New System.Drawing.Point(323, 55)
        Me.txtZawCałko3.Name = "txtZawCałko3"
        Me.txtZawCałko3.ReadOnly = True
        Me.txtZawCałko3.Size = New System.Drawing.Size(31, 29)
        Me.txtZawCałko3.TabIndex = 156
        Me.txtZawCałko3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZawCałko2
        '
        Me.txtZawCałko2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZawCałko2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZawCałko2.Location = New System.Drawing.Point(290, 55)
        Me.txtZawCałko2.Name = "txtZawCałko2"
        Me.txtZawCałko2.ReadOnly = True
        Me.txtZawCałko2.Size = New System.Drawing.Size(31, 29)
        Me.txtZawCałko2.TabIndex = 155
        Me.txtZawCałko2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZawCałko1
        '
        Me.txtZawCałko1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZawCałko1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZawCałko1.Location = New System.Drawing.Point(257, 55)
        Me.txtZawCałko1.Name = "txtZawCałko1"
        Me.txtZawCałko1.ReadOnly = True
        Me.txtZawCałko1.Size = New System.Drawing.Size(31, 29)
        Me.txtZawCałko1.TabIndex = 154
        Me.txtZawCałko1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZawPseudo0
        '
        Me.txtZawPseudo0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZawPseudo0.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZawPseudo0.Location = New System.Drawing.Point(224, 24)
        Me.txtZawPseudo0.Name = "txtZawPseudo0"
        Me.txtZawPseudo0.ReadOnly = True
        Me.txtZawPseudo0.Size = New System.Drawing.Size(31, 29)
        Me.txtZawPseudo0.TabIndex = 153
        Me.txtZawPseudo0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZawCałko0
        '
        Me.txtZawCałko0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZawCałko0.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZawCałko0.Location = New System.Drawing.Point(224, 55)
        Me.txtZawCałko0.Name = "txtZawCałko0"
        Me.txtZawCałko0.ReadOnly = True
        Me.txtZawCałko0.Size = New System.Drawing.Size(31, 29)
        Me.txtZawCałko0.TabIndex = 152
        Me.txtZawCałko0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCałkowita
        '
        Me.lblCałkowita.AutoSize = True
        Me.lblCałkowita.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCałkowita.ForeColor = System.Drawing.Color.White
        Me.lblCałkowita.Location = New System.Drawing.Point(15, 62)
        Me.lblCałkowita.Name = "lblCałkowita"
        Me.lblCałkowita.Size = New System.Drawing.Size(143, 17)
        Me.lblCałkowita.TabIndex = 127
        Me.lblCałkowita.Text = "Zawartość Całkowita"
        '
        'lblZawartośćPs
        '
        Me.lblZawartośćPs.AutoSize = True
        Me.lblZawartośćPs.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblZawartośćPs.ForeColor = System.Drawing.Color.White
        Me.lblZawartośćPs.Location = New System.Drawing.Point(15, 31)
        Me.lblZawartośćPs.Name = "lblZawartośćPs"
        Me.lblZawartośćPs.Size = New System.Drawing.Size(162, 17)
        Me.lblZawartośćPs.TabIndex = 126
        Me.lblZawartośćPs.Text = "Zawartość Pseudonimu"
        '
        'cboCele
        '
        Me.cboCele.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cboCele.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboCele.FormattingEnabled = True
        Me.cboCele.Location = New System.Drawing.Point(411, 95)
        Me.cboCele.Name = "cboCele"
        Me.cboCele.Size = New System.Drawing.Size(109, 30)
        Me.cboCele.Sorted = True
        Me.cboCele.TabIndex = 123
        '
        'txtLiczby
        '
        Me.txtLiczby.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtLiczby.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtLiczby.Location = New System.Drawing.Point(411, 163)
        Me.txtLiczby.Name = "txtLiczby"
        Me.txtLiczby.Size = New System.Drawing.Size(109, 29)
        Me.txtLiczby.TabIndex = 124
        Me.txtLiczby.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboPseudonim
        '
        Me.cboPseudonim.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cboPseudonim.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboPseudonim.FormattingEnabled = True
        Me.cboPseudonim.Location = New System.Drawing.Point(224, 129)
        Me.cboPseudonim.Name = "cboPseudonim"
        Me.cboPseudonim.Size = New System.Drawing.Size(296, 30)
        Me.cboPseudonim.Sorted = True
        Me.cboPseudonim.TabIndex = 105
        '
        'fraPodpis
        '
        Me.fraPodpis.BackColor = System.Drawing.Color.Transparent
        Me.fraPodpis.Controls.Add(Me.lblPod)
        Me.fraPodpis.Controls.Add(Me.lblJakosc)
        Me.fraPodpis.Controls.Add(Me.cmdTwórzPodpis)
        Me.fraPodpis.Controls.Add(Me.cboPodpis)
        Me.fraPodpis.Controls.Add(Me.txtJakość)
        Me.fraPodpis.Controls.Add(Me.cboPrzeznaczenie)
        Me.fraPodpis.Controls.Add(Me.lblPodpis)
        Me.fraPodpis.Controls.Add(Me.lblPrzeznaczenie)
        Me.fraPodpis.Controls.Add(Me.cmdKorygujPodpis)
        Me.fraPodpis.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.fraPodpis.ForeColor = System.Drawing.Color.Red
        Me.fraPodpis.Location = New System.Drawing.Point(560, 17)
        Me.fraPodpis.Name = "fraPodpis"
        Me.fraPodpis.Size = New System.Drawing.Size(418, 362)
        Me.fraPodpis.TabIndex = 2
        Me.fraPodpis.TabStop = False
        Me.fraPodpis.Text = "Podpis                                         "
        '
        'lblPod
        '
        Me.lblPod.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPod.ForeColor = System.Drawing.Color.White
        Me.lblPod.Location = New System.Drawing.Point(86, 2)
        Me.lblPod.Name = "lblPod"
        Me.lblPod.Size = New System.Drawing.Size(193, 19)
        Me.lblPod.TabIndex = 317
        Me.lblPod.Text = "Imiona i nazwiska używane        "
        '
        'lblJakosc
        '
        Me.lblJakosc.AutoSize = True
        Me.lblJakosc.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblJakosc.ForeColor = System.Drawing.Color.White
        Me.lblJakosc.Location = New System.Drawing.Point(21, 161)
        Me.lblJakosc.Name = "lblJakosc"
        Me.lblJakosc.Size = New System.Drawing.Size(226, 17)
        Me.lblJakosc.TabIndex = 174
        Me.lblJakosc.Text = "Jakość Podpisu według E.Lipy"
        '
        'cmdTwórzPodpis
        '
        Me.cmdTwórzPodpis.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTwórzPodpis.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdTwórzPodpis.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdTwórzPodpis.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdTwórzPodpis.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTwórzPodpis.Location = New System.Drawing.Point(104, 239)
        Me.cmdTwórzPodpis.Name = "cmdTwórzPodpis"
        Me.cmdTwórzPodpis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdTwórzPodpis.Size = New System.Drawing.Size(209, 30)
        Me.cmdTwórzPodpis.TabIndex = 171
        Me.cmdTwórzPodpis.Text = "Utwórz Korzystny Podpis"
        Me.cmdTwórzPodpis.UseVisualStyleBackColor = False
        '
        'cboPodpis
        '
        Me.cboPodpis.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cboPodpis.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboPodpis.FormattingEnabled = True
        Me.cboPodpis.Location = New System.Drawing.Point(19, 86)
        Me.cboPodpis.Name = "cboPodpis"
        Me.cboPodpis.Size = New System.Drawing.Size(379, 30)
        Me.cboPodpis.Sorted = True
        Me.cboPodpis.TabIndex = 129
        '
        'txtJakość
        '
        Me.txtJakość.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJakość.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtJakość.Location = New System.Drawing.Point(289, 154)
        Me.txtJakość.Name = "txtJakość"
        Me.txtJakość.Size = New System.Drawing.Size(109, 29)
        Me.txtJakość.TabIndex = 128
        Me.txtJakość.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboPrzeznaczenie
        '
        Me.cboPrzeznaczenie.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cboPrzeznaczenie.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboPrzeznaczenie.FormattingEnabled = True
        Me.cboPrzeznaczenie.Location = New System.Drawing.Point(289, 120)
        Me.cboPrzeznaczenie.Name = "cboPrzeznaczenie"
        Me.cboPrzeznaczenie.Size = New System.Drawing.Size(109, 30)
        Me.cboPrzeznaczenie.Sorted = True
        Me.cboPrzeznaczenie.TabIndex = 127
        '
        'lblPodpis
        '
        Me.lblPodpis.AutoSize = True
        Me.lblPodpis.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPodpis.ForeColor = System.Drawing.Color.White
        Me.lblPodpis.Location = New System.Drawing.Point(21, 54)
        Me.lblPodpis.Name = "lblPodpis"
        Me.lblPodpis.Size = New System.Drawing.Size(108, 17)
        Me.lblPodpis.TabIndex = 126
        Me.lblPodpis.Text = "Obecny Podpis"
        '
        'lblPrzeznaczenie
        '
        Me.lblPrzeznaczenie.AutoSize = True
        Me.lblPrzeznaczenie.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPrzeznaczenie.ForeColor = System.Drawing.Color.White
        Me.lblPrzeznaczenie.Location = New System.Drawing.Point(21, 127)
        Me.lblPrzeznaczenie.Name = "lblPrzeznaczenie"
        Me.lblPrzeznaczenie.Size = New System.Drawing.Size(245, 17)
        Me.lblPrzeznaczenie.TabIndex = 123
        Me.lblPrzeznaczenie.Text = "Droga Życia, Podpis, Przeznaczenie"
        '
        'cmdKorygujPodpis
        '
        Me.cmdKorygujPodpis.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKorygujPodpis.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdKorygujPodpis.Enabled = False
        Me.cmdKorygujPodpis.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdKorygujPodpis.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdKorygujPodpis.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKorygujPodpis.Location = New System.Drawing.Point(104, 275)
        Me.cmdKorygujPodpis.Name = "cmdKorygujPodpis"
        Me.cmdKorygujPodpis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKorygujPodpis.Size = New System.Drawing.Size(209, 30)
        Me.cmdKorygujPodpis.TabIndex = 172
        Me.cmdKorygujPodpis.Text = "Koryguj Utworzony Podpis"
        Me.cmdKorygujPodpis.UseVisualStyleBackColor = False
        '
        'cmdCzyść
        '
        Me.cmdCzyść.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCzyść.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCzyść.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdCzyść.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdCzyść.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCzyść.Location = New System.Drawing.Point(815, 448)
        Me.cmdCzyść.Name = "cmdCzyść"
        Me.cmdCzyść.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCzyść.Size = New System.Drawing.Size(148, 46)
        Me.cmdCzyść.TabIndex = 106
        Me.cmdCzyść.Text = "Czyść Podpisy i Pseudonimy"
        Me.cmdCzyść.UseVisualStyleBackColor = False
        Me.cmdCzyść.Visible = False
        '
        'cmdAkceptuj
        '
        Me.cmdAkceptuj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAkceptuj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAkceptuj.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdAkceptuj.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdAkceptuj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAkceptuj.Location = New System.Drawing.Point(815, 448)
        Me.cmdAkceptuj.Name = "cmdAkceptuj"
        Me.cmdAkceptuj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAkceptuj.Size = New System.Drawing.Size(148, 46)
        Me.cmdAkceptuj.TabIndex = 107
        Me.cmdAkceptuj.Text = "Akceptuj Podpis i Pseudonim"
        Me.cmdAkceptuj.UseVisualStyleBackColor = False
        '
        'cmdPowrót
        '
        Me.cmdPowrót.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPowrót.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPowrót.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdPowrót.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPowrót.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPowrót.Location = New System.Drawing.Point(815, 500)
        Me.cmdPowrót.Name = "cmdPowrót"
        Me.cmdPowrót.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPowrót.Size = New System.Drawing.Size(148, 41)
        Me.cmdPowrót.TabIndex = 108
        Me.cmdPowrót.Text = "Zamknij"
        Me.cmdPowrót.UseVisualStyleBackColor = False
        '
        'frmPseudonim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Navy
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(990, 636)
        Me.Controls.Add(Me.fraImionaNazwiska)
        Me.Controls.Add(Me.fraPodpis)
        Me.Controls.Add(Me.cmdPowrót)
        Me.Controls.Add(Me.fraPseudonim)
        Me.Controls.Add(Me.cmdAkceptuj)
        Me.Controls.Add(Me.cmdCzyść)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmPseudonim"
        Me.fraImionaNazwiska.ResumeLayout(False)
        Me.fraImionaNazwiska.PerformLayout()
        Me.fraPseudonim.ResumeLayout(False)
        Me.fraPseudonim.PerformLayout()
        Me.fraPodpis.ResumeLayout(False)
        Me.fraPodpis.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
