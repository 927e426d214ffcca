<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackup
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBackup))
		Me.cmdWybierz = New System.Windows.Forms.Button()
		Me.cmdZapisz = New System.Windows.Forms.Button()
		Me.lblZapis = New System.Windows.Forms.Label()
		Me.lblArchiwum = New System.Windows.Forms.Label()
		Me.lblOsoby = New System.Windows.Forms.Label()
		Me.chkObrazy = New System.Windows.Forms.CheckBox()
		Me.chkOpisy = New System.Windows.Forms.CheckBox()
		Me.lstExcel = New System.Windows.Forms.ListBox()
		Me.lstObrazy = New System.Windows.Forms.ListBox()
		Me.lstOpisy = New System.Windows.Forms.ListBox()
		Me.lstArchiwum = New System.Windows.Forms.ListBox()
		Me.lstOsoby = New System.Windows.Forms.ListBox()
		Me.txtZapis = New System.Windows.Forms.TextBox()
		Me.lblKopia = New System.Windows.Forms.Label()
		Me.lblInfo = New System.Windows.Forms.Label()
		Me.cmdExit = New System.Windows.Forms.Button()
		Me.chkWord = New System.Windows.Forms.CheckBox()
		Me.lstWord = New System.Windows.Forms.ListBox()
		Me.chkPdf = New System.Windows.Forms.CheckBox()
		Me.chkExcel = New System.Windows.Forms.CheckBox()
		Me.chkImiona = New System.Windows.Forms.CheckBox()
		Me.lstImiona = New System.Windows.Forms.ListBox()
		Me.lstPdf = New System.Windows.Forms.ListBox()
		Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
		Me.cmdSprawdz = New System.Windows.Forms.Button()
		Me.txtOsoby = New System.Windows.Forms.TextBox()
		Me.txtArchiwum = New System.Windows.Forms.TextBox()
		Me.txtExcel = New System.Windows.Forms.TextBox()
		Me.txtOpisy = New System.Windows.Forms.TextBox()
		Me.txtPdf = New System.Windows.Forms.TextBox()
		Me.txtObrazy = New System.Windows.Forms.TextBox()
		Me.txtWord = New System.Windows.Forms.TextBox()
		Me.txtImiona = New System.Windows.Forms.TextBox()
		Me.lstSpisImion = New System.Windows.Forms.ListBox()
		Me.chkSpisImion = New System.Windows.Forms.CheckBox()
		Me.txtSpisImion = New System.Windows.Forms.TextBox()
		Me.SuspendLayout()
		'
		'cmdWybierz
		'
		Me.cmdWybierz.BackColor = System.Drawing.SystemColors.Control
		Me.cmdWybierz.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdWybierz.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdWybierz.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdWybierz.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cmdWybierz.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdWybierz.Location = New System.Drawing.Point(27, 24)
		Me.cmdWybierz.Name = "cmdWybierz"
		Me.cmdWybierz.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdWybierz.Size = New System.Drawing.Size(303, 33)
		Me.cmdWybierz.TabIndex = 115
		Me.cmdWybierz.Text = "Zmień folder archiwizacji danych"
		Me.cmdWybierz.UseVisualStyleBackColor = False
		'
		'cmdZapisz
		'
		Me.cmdZapisz.BackColor = System.Drawing.SystemColors.Control
		Me.cmdZapisz.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdZapisz.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdZapisz.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdZapisz.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cmdZapisz.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdZapisz.Location = New System.Drawing.Point(186, 63)
		Me.cmdZapisz.Name = "cmdZapisz"
		Me.cmdZapisz.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdZapisz.Size = New System.Drawing.Size(144, 33)
		Me.cmdZapisz.TabIndex = 116
		Me.cmdZapisz.Text = "Archiwizuj dane"
		Me.cmdZapisz.UseVisualStyleBackColor = False
		'
		'lblZapis
		'
		Me.lblZapis.AutoSize = True
		Me.lblZapis.BackColor = System.Drawing.Color.Transparent
		Me.lblZapis.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lblZapis.ForeColor = System.Drawing.Color.White
		Me.lblZapis.Location = New System.Drawing.Point(354, 24)
		Me.lblZapis.Name = "lblZapis"
		Me.lblZapis.Size = New System.Drawing.Size(354, 22)
		Me.lblZapis.TabIndex = 122
		Me.lblZapis.Text = "Folder archiwizacji danych ezoterycznych"
		'
		'lblArchiwum
		'
		Me.lblArchiwum.AutoSize = True
		Me.lblArchiwum.BackColor = System.Drawing.Color.Transparent
		Me.lblArchiwum.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lblArchiwum.ForeColor = System.Drawing.Color.White
		Me.lblArchiwum.Location = New System.Drawing.Point(342, 110)
		Me.lblArchiwum.Name = "lblArchiwum"
		Me.lblArchiwum.Size = New System.Drawing.Size(318, 22)
		Me.lblArchiwum.TabIndex = 121
		Me.lblArchiwum.Text = "Rozkłady i projekty - folder Archiwum"
		'
		'lblOsoby
		'
		Me.lblOsoby.AutoSize = True
		Me.lblOsoby.BackColor = System.Drawing.Color.Transparent
		Me.lblOsoby.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lblOsoby.ForeColor = System.Drawing.Color.White
		Me.lblOsoby.Location = New System.Drawing.Point(23, 110)
		Me.lblOsoby.Name = "lblOsoby"
		Me.lblOsoby.Size = New System.Drawing.Size(312, 22)
		Me.lblOsoby.TabIndex = 120
		Me.lblOsoby.Text = "Dane numerolog. dat - folder Osoby"
		'
		'chkObrazy
		'
		Me.chkObrazy.AutoSize = True
		Me.chkObrazy.BackColor = System.Drawing.Color.Transparent
		Me.chkObrazy.Checked = True
		Me.chkObrazy.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkObrazy.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.chkObrazy.ForeColor = System.Drawing.Color.White
		Me.chkObrazy.Location = New System.Drawing.Point(664, 252)
		Me.chkObrazy.Name = "chkObrazy"
		Me.chkObrazy.Size = New System.Drawing.Size(282, 26)
		Me.chkObrazy.TabIndex = 125
		Me.chkObrazy.Text = "Pliki bmp i png - folder Obrazy"
		Me.chkObrazy.UseVisualStyleBackColor = False
		'
		'chkOpisy
		'
		Me.chkOpisy.AutoSize = True
		Me.chkOpisy.BackColor = System.Drawing.Color.Transparent
		Me.chkOpisy.Checked = True
		Me.chkOpisy.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkOpisy.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.chkOpisy.ForeColor = System.Drawing.Color.White
		Me.chkOpisy.Location = New System.Drawing.Point(28, 252)
		Me.chkOpisy.Name = "chkOpisy"
		Me.chkOpisy.Size = New System.Drawing.Size(278, 26)
		Me.chkOpisy.TabIndex = 124
		Me.chkOpisy.Text = "Interpretacje txt - folder Opisy"
		Me.chkOpisy.UseVisualStyleBackColor = False
		'
		'lstExcel
		'
		Me.lstExcel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lstExcel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lstExcel.FormattingEnabled = True
		Me.lstExcel.ItemHeight = 18
		Me.lstExcel.Location = New System.Drawing.Point(664, 136)
		Me.lstExcel.Name = "lstExcel"
		Me.lstExcel.Size = New System.Drawing.Size(300, 112)
		Me.lstExcel.Sorted = True
		Me.lstExcel.TabIndex = 132
		'
		'lstObrazy
		'
		Me.lstObrazy.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lstObrazy.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lstObrazy.FormattingEnabled = True
		Me.lstObrazy.ItemHeight = 18
		Me.lstObrazy.Location = New System.Drawing.Point(664, 278)
		Me.lstObrazy.Name = "lstObrazy"
		Me.lstObrazy.Size = New System.Drawing.Size(300, 112)
		Me.lstObrazy.Sorted = True
		Me.lstObrazy.TabIndex = 131
		'
		'lstOpisy
		'
		Me.lstOpisy.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lstOpisy.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lstOpisy.FormattingEnabled = True
		Me.lstOpisy.ItemHeight = 18
		Me.lstOpisy.Location = New System.Drawing.Point(27, 278)
		Me.lstOpisy.Name = "lstOpisy"
		Me.lstOpisy.Size = New System.Drawing.Size(300, 112)
		Me.lstOpisy.Sorted = True
		Me.lstOpisy.TabIndex = 129
		'
		'lstArchiwum
		'
		Me.lstArchiwum.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lstArchiwum.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lstArchiwum.FormattingEnabled = True
		Me.lstArchiwum.ItemHeight = 18
		Me.lstArchiwum.Location = New System.Drawing.Point(345, 136)
		Me.lstArchiwum.Name = "lstArchiwum"
		Me.lstArchiwum.Size = New System.Drawing.Size(300, 112)
		Me.lstArchiwum.Sorted = True
		Me.lstArchiwum.TabIndex = 128
		'
		'lstOsoby
		'
		Me.lstOsoby.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lstOsoby.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lstOsoby.FormattingEnabled = True
		Me.lstOsoby.ItemHeight = 18
		Me.lstOsoby.Location = New System.Drawing.Point(25, 136)
		Me.lstOsoby.Name = "lstOsoby"
		Me.lstOsoby.Size = New System.Drawing.Size(300, 112)
		Me.lstOsoby.Sorted = True
		Me.lstOsoby.TabIndex = 127
		'
		'txtZapis
		'
		Me.txtZapis.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.txtZapis.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.txtZapis.Location = New System.Drawing.Point(346, 49)
		Me.txtZapis.Multiline = True
		Me.txtZapis.Name = "txtZapis"
		Me.txtZapis.ReadOnly = True
		Me.txtZapis.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtZapis.Size = New System.Drawing.Size(618, 47)
		Me.txtZapis.TabIndex = 130
		Me.txtZapis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'lblKopia
		'
		Me.lblKopia.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.lblKopia.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblKopia.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lblKopia.ForeColor = System.Drawing.Color.Black
		Me.lblKopia.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.lblKopia.Location = New System.Drawing.Point(25, 589)
		Me.lblKopia.Name = "lblKopia"
		Me.lblKopia.Size = New System.Drawing.Size(832, 40)
		Me.lblKopia.TabIndex = 135
		Me.lblKopia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblInfo
		'
		Me.lblInfo.BackColor = System.Drawing.Color.Transparent
		Me.lblInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblInfo.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lblInfo.ForeColor = System.Drawing.Color.White
		Me.lblInfo.Image = CType(resources.GetObject("lblInfo.Image"), System.Drawing.Image)
		Me.lblInfo.Location = New System.Drawing.Point(25, 548)
		Me.lblInfo.Name = "lblInfo"
		Me.lblInfo.Size = New System.Drawing.Size(939, 33)
		Me.lblInfo.TabIndex = 134
		Me.lblInfo.Text = "Jeżeli nie chcesz archiwizować wszystkich danych ezoterycznych, zapisanych w fold" &
    "erach, odznacz odnośne pola wyboru"
		Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cmdExit
		'
		Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
		Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdExit.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdExit.Location = New System.Drawing.Point(875, 591)
		Me.cmdExit.Name = "cmdExit"
		Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdExit.Size = New System.Drawing.Size(89, 34)
		Me.cmdExit.TabIndex = 133
		Me.cmdExit.Text = "Zamknij"
		Me.cmdExit.UseVisualStyleBackColor = False
		'
		'chkWord
		'
		Me.chkWord.AutoSize = True
		Me.chkWord.BackColor = System.Drawing.Color.Transparent
		Me.chkWord.Checked = True
		Me.chkWord.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkWord.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.chkWord.ForeColor = System.Drawing.Color.White
		Me.chkWord.Location = New System.Drawing.Point(28, 395)
		Me.chkWord.Name = "chkWord"
		Me.chkWord.Size = New System.Drawing.Size(304, 26)
		Me.chkWord.TabIndex = 136
		Me.chkWord.Text = "Interpretacje docx - Opisy_Word"
		Me.chkWord.UseVisualStyleBackColor = False
		'
		'lstWord
		'
		Me.lstWord.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lstWord.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lstWord.FormattingEnabled = True
		Me.lstWord.ItemHeight = 18
		Me.lstWord.Location = New System.Drawing.Point(28, 421)
		Me.lstWord.Name = "lstWord"
		Me.lstWord.Size = New System.Drawing.Size(300, 112)
		Me.lstWord.Sorted = True
		Me.lstWord.TabIndex = 137
		'
		'chkPdf
		'
		Me.chkPdf.AutoSize = True
		Me.chkPdf.BackColor = System.Drawing.Color.Transparent
		Me.chkPdf.Checked = True
		Me.chkPdf.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkPdf.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.chkPdf.ForeColor = System.Drawing.Color.White
		Me.chkPdf.Location = New System.Drawing.Point(346, 252)
		Me.chkPdf.Name = "chkPdf"
		Me.chkPdf.Size = New System.Drawing.Size(265, 26)
		Me.chkPdf.TabIndex = 139
		Me.chkPdf.Text = "Pliki pdf - folder Obrazy_Pdf"
		Me.chkPdf.UseVisualStyleBackColor = False
		'
		'chkExcel
		'
		Me.chkExcel.AutoSize = True
		Me.chkExcel.BackColor = System.Drawing.Color.Transparent
		Me.chkExcel.Checked = True
		Me.chkExcel.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkExcel.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.chkExcel.ForeColor = System.Drawing.Color.White
		Me.chkExcel.Location = New System.Drawing.Point(664, 110)
		Me.chkExcel.Name = "chkExcel"
		Me.chkExcel.Size = New System.Drawing.Size(303, 26)
		Me.chkExcel.TabIndex = 140
		Me.chkExcel.Text = "Archiwum xlsx - Archiwum_Excel"
		Me.chkExcel.UseVisualStyleBackColor = False
		'
		'chkImiona
		'
		Me.chkImiona.AutoSize = True
		Me.chkImiona.BackColor = System.Drawing.Color.Transparent
		Me.chkImiona.Checked = True
		Me.chkImiona.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkImiona.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.chkImiona.ForeColor = System.Drawing.Color.White
		Me.chkImiona.Location = New System.Drawing.Point(346, 395)
		Me.chkImiona.Name = "chkImiona"
		Me.chkImiona.Size = New System.Drawing.Size(316, 26)
		Me.chkImiona.TabIndex = 141
		Me.chkImiona.Text = "Analiza imion docx - Imiona_Word"
		Me.chkImiona.UseVisualStyleBackColor = False
		'
		'lstImiona
		'
		Me.lstImiona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lstImiona.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lstImiona.FormattingEnabled = True
		Me.lstImiona.ItemHeight = 18
		Me.lstImiona.Location = New System.Drawing.Point(346, 421)
		Me.lstImiona.Name = "lstImiona"
		Me.lstImiona.Size = New System.Drawing.Size(299, 112)
		Me.lstImiona.Sorted = True
		Me.lstImiona.TabIndex = 142
		'
		'lstPdf
		'
		Me.lstPdf.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lstPdf.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lstPdf.FormattingEnabled = True
		Me.lstPdf.ItemHeight = 18
		Me.lstPdf.Location = New System.Drawing.Point(345, 278)
		Me.lstPdf.Name = "lstPdf"
		Me.lstPdf.Size = New System.Drawing.Size(300, 112)
		Me.lstPdf.Sorted = True
		Me.lstPdf.TabIndex = 143
		'
		'cmdSprawdz
		'
		Me.cmdSprawdz.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSprawdz.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSprawdz.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdSprawdz.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdSprawdz.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.cmdSprawdz.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSprawdz.Location = New System.Drawing.Point(28, 63)
		Me.cmdSprawdz.Name = "cmdSprawdz"
		Me.cmdSprawdz.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSprawdz.Size = New System.Drawing.Size(152, 33)
		Me.cmdSprawdz.TabIndex = 144
		Me.cmdSprawdz.Text = "Sprawdź foldery"
		Me.cmdSprawdz.UseVisualStyleBackColor = False
		'
		'txtOsoby
		'
		Me.txtOsoby.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.txtOsoby.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.txtOsoby.ForeColor = System.Drawing.Color.Navy
		Me.txtOsoby.Location = New System.Drawing.Point(258, 136)
		Me.txtOsoby.Name = "txtOsoby"
		Me.txtOsoby.ReadOnly = True
		Me.txtOsoby.Size = New System.Drawing.Size(47, 29)
		Me.txtOsoby.TabIndex = 145
		Me.txtOsoby.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtArchiwum
		'
		Me.txtArchiwum.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.txtArchiwum.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.txtArchiwum.ForeColor = System.Drawing.Color.Navy
		Me.txtArchiwum.Location = New System.Drawing.Point(578, 136)
		Me.txtArchiwum.Name = "txtArchiwum"
		Me.txtArchiwum.ReadOnly = True
		Me.txtArchiwum.Size = New System.Drawing.Size(47, 29)
		Me.txtArchiwum.TabIndex = 146
		Me.txtArchiwum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtExcel
		'
		Me.txtExcel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.txtExcel.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.txtExcel.ForeColor = System.Drawing.Color.Navy
		Me.txtExcel.Location = New System.Drawing.Point(897, 136)
		Me.txtExcel.Name = "txtExcel"
		Me.txtExcel.ReadOnly = True
		Me.txtExcel.Size = New System.Drawing.Size(47, 29)
		Me.txtExcel.TabIndex = 147
		Me.txtExcel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtOpisy
		'
		Me.txtOpisy.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.txtOpisy.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.txtOpisy.ForeColor = System.Drawing.Color.Navy
		Me.txtOpisy.Location = New System.Drawing.Point(259, 278)
		Me.txtOpisy.Name = "txtOpisy"
		Me.txtOpisy.ReadOnly = True
		Me.txtOpisy.Size = New System.Drawing.Size(47, 29)
		Me.txtOpisy.TabIndex = 148
		Me.txtOpisy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtPdf
		'
		Me.txtPdf.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.txtPdf.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.txtPdf.ForeColor = System.Drawing.Color.Navy
		Me.txtPdf.Location = New System.Drawing.Point(578, 278)
		Me.txtPdf.Name = "txtPdf"
		Me.txtPdf.ReadOnly = True
		Me.txtPdf.Size = New System.Drawing.Size(47, 29)
		Me.txtPdf.TabIndex = 149
		Me.txtPdf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtObrazy
		'
		Me.txtObrazy.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.txtObrazy.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.txtObrazy.ForeColor = System.Drawing.Color.Navy
		Me.txtObrazy.Location = New System.Drawing.Point(897, 278)
		Me.txtObrazy.Name = "txtObrazy"
		Me.txtObrazy.ReadOnly = True
		Me.txtObrazy.Size = New System.Drawing.Size(47, 29)
		Me.txtObrazy.TabIndex = 150
		Me.txtObrazy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtWord
		'
		Me.txtWord.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.txtWord.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.txtWord.ForeColor = System.Drawing.Color.Navy
		Me.txtWord.Location = New System.Drawing.Point(258, 421)
		Me.txtWord.Name = "txtWord"
		Me.txtWord.ReadOnly = True
		Me.txtWord.Size = New System.Drawing.Size(47, 29)
		Me.txtWord.TabIndex = 151
		Me.txtWord.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtImiona
		'
		Me.txtImiona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.txtImiona.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.txtImiona.ForeColor = System.Drawing.Color.Navy
		Me.txtImiona.Location = New System.Drawing.Point(578, 421)
		Me.txtImiona.Name = "txtImiona"
		Me.txtImiona.ReadOnly = True
		Me.txtImiona.Size = New System.Drawing.Size(47, 29)
		Me.txtImiona.TabIndex = 152
		Me.txtImiona.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'lstSpisImion
		'
		Me.lstSpisImion.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lstSpisImion.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lstSpisImion.FormattingEnabled = True
		Me.lstSpisImion.ItemHeight = 18
		Me.lstSpisImion.Location = New System.Drawing.Point(664, 421)
		Me.lstSpisImion.Name = "lstSpisImion"
		Me.lstSpisImion.Size = New System.Drawing.Size(299, 112)
		Me.lstSpisImion.Sorted = True
		Me.lstSpisImion.TabIndex = 153
		'
		'chkSpisImion
		'
		Me.chkSpisImion.AutoSize = True
		Me.chkSpisImion.BackColor = System.Drawing.Color.Transparent
		Me.chkSpisImion.Checked = True
		Me.chkSpisImion.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkSpisImion.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.chkSpisImion.ForeColor = System.Drawing.Color.White
		Me.chkSpisImion.Location = New System.Drawing.Point(668, 395)
		Me.chkSpisImion.Name = "chkSpisImion"
		Me.chkSpisImion.Size = New System.Drawing.Size(271, 26)
		Me.chkSpisImion.TabIndex = 154
		Me.chkSpisImion.Text = "Spis imion dat - Numerologia"
		Me.chkSpisImion.UseVisualStyleBackColor = False
		'
		'txtSpisImion
		'
		Me.txtSpisImion.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.txtSpisImion.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.txtSpisImion.ForeColor = System.Drawing.Color.Navy
		Me.txtSpisImion.Location = New System.Drawing.Point(897, 421)
		Me.txtSpisImion.Name = "txtSpisImion"
		Me.txtSpisImion.ReadOnly = True
		Me.txtSpisImion.Size = New System.Drawing.Size(47, 29)
		Me.txtSpisImion.TabIndex = 155
		Me.txtSpisImion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'frmBackup
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.Navy
		Me.ClientSize = New System.Drawing.Size(990, 636)
		Me.ControlBox = False
		Me.Controls.Add(Me.txtSpisImion)
		Me.Controls.Add(Me.chkSpisImion)
		Me.Controls.Add(Me.lstSpisImion)
		Me.Controls.Add(Me.cmdSprawdz)
		Me.Controls.Add(Me.chkImiona)
		Me.Controls.Add(Me.chkExcel)
		Me.Controls.Add(Me.chkPdf)
		Me.Controls.Add(Me.chkWord)
		Me.Controls.Add(Me.lblKopia)
		Me.Controls.Add(Me.lblInfo)
		Me.Controls.Add(Me.cmdExit)
		Me.Controls.Add(Me.txtZapis)
		Me.Controls.Add(Me.chkObrazy)
		Me.Controls.Add(Me.chkOpisy)
		Me.Controls.Add(Me.lblZapis)
		Me.Controls.Add(Me.lblArchiwum)
		Me.Controls.Add(Me.lblOsoby)
		Me.Controls.Add(Me.cmdWybierz)
		Me.Controls.Add(Me.cmdZapisz)
		Me.Controls.Add(Me.txtOsoby)
		Me.Controls.Add(Me.txtArchiwum)
		Me.Controls.Add(Me.txtExcel)
		Me.Controls.Add(Me.txtOpisy)
		Me.Controls.Add(Me.txtPdf)
		Me.Controls.Add(Me.txtObrazy)
		Me.Controls.Add(Me.txtWord)
		Me.Controls.Add(Me.txtImiona)
		Me.Controls.Add(Me.lstOsoby)
		Me.Controls.Add(Me.lstArchiwum)
		Me.Controls.Add(Me.lstExcel)
		Me.Controls.Add(Me.lstObrazy)
		Me.Controls.Add(Me.lstPdf)
		Me.Controls.Add(Me.lstOpisy)
		Me.Controls.Add(Me.lstWord)
		Me.Controls.Add(Me.lstImiona)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Name = "frmBackup"
		Me.ResumeLayout(False)
		Me.PerformLayout

End Sub
    Public WithEvents cmdWybierz As Button
    Public WithEvents cmdZapisz As Button
    Friend WithEvents lblZapis As Label
    Friend WithEvents lblArchiwum As Label
    Friend WithEvents lblOsoby As Label
    Friend WithEvents chkObrazy As CheckBox
    Friend WithEvents chkOpisy As CheckBox
    Friend WithEvents lstExcel As ListBox
    Friend WithEvents lstObrazy As ListBox
    Friend WithEvents lstOpisy As ListBox
    Friend WithEvents lstArchiwum As ListBox
    Friend WithEvents lstOsoby As ListBox
    Friend WithEvents txtZapis As TextBox
    Friend WithEvents lblKopia As Label
    Friend WithEvents lblInfo As Label
    Public WithEvents cmdExit As Button
    Friend WithEvents chkWord As CheckBox
    Friend WithEvents lstWord As ListBox
    Friend WithEvents chkPdf As CheckBox
    Friend WithEvents chkExcel As CheckBox
    Friend WithEvents chkImiona As CheckBox
    Friend WithEvents lstImiona As ListBox
    Friend WithEvents lstPdf As ListBox
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Public WithEvents cmdSprawdz As Button
    Friend WithEvents txtOsoby As TextBox
    Friend WithEvents txtArchiwum As TextBox
    Friend WithEvents txtExcel As TextBox
    Friend WithEvents txtOpisy As TextBox
    Friend WithEvents txtPdf As TextBox
    Friend WithEvents txtObrazy As TextBox
    Friend WithEvents txtWord As TextBox
    Friend WithEvents txtImiona As TextBox
    Friend WithEvents lstSpisImion As ListBox
    Friend WithEvents chkSpisImion As CheckBox
    Friend WithEvents txtSpisImion As TextBox
End Class
