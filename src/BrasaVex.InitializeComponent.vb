Partial Public Class BrasaVex
    Inherits System.Windows.Forms.Form

#Region " Windows Form-Designer generierter Code "

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BrasaVex))
        Me.frmDialogbox = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rtfDruck = New RichTextBoxPrintCtrl.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl()
        Me.livListe1 = New System.Windows.Forms.ListView()
        Me.rtfNotes = New System.Windows.Forms.RichTextBox()
        Me.grbEingaben = New System.Windows.Forms.GroupBox()
        Me.txtEingabe = New System.Windows.Forms.TextBox()
        Me.lblEmpfehlung = New System.Windows.Forms.Label()
        Me.lblLicense = New System.Windows.Forms.Label()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.shpSelbst = New System.Windows.Forms.GroupBox()
        Me.grbKriterien = New System.Windows.Forms.GroupBox()
        Me.PictureBoxlivuU = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRigrU = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLivvU = New System.Windows.Forms.PictureBox()
        Me.PictureBoxImwU = New System.Windows.Forms.PictureBox()
        Me.PictureBoxZsaU = New System.Windows.Forms.PictureBox()
        Me.PictureBoxAceU = New System.Windows.Forms.PictureBox()
        Me.PictureBoxTropU = New System.Windows.Forms.PictureBox()
        Me.PictureBoxAtroU = New System.Windows.Forms.PictureBox()
        Me.PictureBoxElekmU = New System.Windows.Forms.PictureBox()
        Me.PictureBoxElekaU = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLivkU = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLivmU = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLivdU = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLivbU = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRigmU = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRigbU = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRecU = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLivuO = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRigrO = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLivvO = New System.Windows.Forms.PictureBox()
        Me.PictureBoxImwO = New System.Windows.Forms.PictureBox()
        Me.PictureBoxZsaO = New System.Windows.Forms.PictureBox()
        Me.PictureBoxAceO = New System.Windows.Forms.PictureBox()
        Me.PictureBoxTropO = New System.Windows.Forms.PictureBox()
        Me.PictureBoxAtroO = New System.Windows.Forms.PictureBox()
        Me.PictureBoxElekmO = New System.Windows.Forms.PictureBox()
        Me.PictureBoxElekaO = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLivkO = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLivmO = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLivdO = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLivbO = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRigmO = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRecO = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRigbO = New System.Windows.Forms.PictureBox()
        Me.lblLivorU = New System.Windows.Forms.Label()
        Me.lblRigorW = New System.Windows.Forms.Label()
        Me.lblLivorV = New System.Windows.Forms.Label()
        Me.lblImw = New System.Windows.Forms.Label()
        Me.lblZsako = New System.Windows.Forms.Label()
        Me.lblAch = New System.Windows.Forms.Label()
        Me.lblTropi = New System.Windows.Forms.Label()
        Me.lblAtropin = New System.Windows.Forms.Label()
        Me.lblElektrikM = New System.Windows.Forms.Label()
        Me.lblElektrikA = New System.Windows.Forms.Label()
        Me.lblLivorK = New System.Windows.Forms.Label()
        Me.lblLivorM = New System.Windows.Forms.Label()
        Me.lblLivorD = New System.Windows.Forms.Label()
        Me.lblLivorB = New System.Windows.Forms.Label()
        Me.lblRigorM = New System.Windows.Forms.Label()
        Me.lblRigorB = New System.Windows.Forms.Label()
        Me.txtLivorU = New System.Windows.Forms.TextBox()
        Me.txtRigorW = New System.Windows.Forms.TextBox()
        Me.txtLivorV = New System.Windows.Forms.TextBox()
        Me.txtImw = New System.Windows.Forms.TextBox()
        Me.txtZsako = New System.Windows.Forms.TextBox()
        Me.txtAch = New System.Windows.Forms.TextBox()
        Me.txtTropi = New System.Windows.Forms.TextBox()
        Me.txtAtropin = New System.Windows.Forms.TextBox()
        Me.txtElekM = New System.Windows.Forms.TextBox()
        Me.txtElekA = New System.Windows.Forms.TextBox()
        Me.txtLivorK = New System.Windows.Forms.TextBox()
        Me.txtLivorM = New System.Windows.Forms.TextBox()
        Me.txtLivorD = New System.Windows.Forms.TextBox()
        Me.txtLivorB = New System.Windows.Forms.TextBox()
        Me.txtRigorM = New System.Windows.Forms.TextBox()
        Me.txtRigorB = New System.Windows.Forms.TextBox()
        Me.txtFaktor57 = New System.Windows.Forms.TextBox()
        Me.txtFaktor46 = New System.Windows.Forms.TextBox()
        Me.lblGewicht = New System.Windows.Forms.Label()
        Me.lblFaktor = New System.Windows.Forms.Label()
        Me.lblTumg = New System.Windows.Forms.Label()
        Me.lblTrek = New System.Windows.Forms.Label()
        Me.lblAtemp = New System.Windows.Forms.Label()
        Me.txtFaktor2 = New System.Windows.Forms.TextBox()
        Me.txtGewicht2 = New System.Windows.Forms.TextBox()
        Me.txtTumg2 = New System.Windows.Forms.TextBox()
        Me.txtFaktor1 = New System.Windows.Forms.TextBox()
        Me.txtGewicht1 = New System.Windows.Forms.TextBox()
        Me.txtTumg1 = New System.Windows.Forms.TextBox()
        Me.txtTrek = New System.Windows.Forms.TextBox()
        Me.txtAtemp = New System.Windows.Forms.TextBox()
        Me.shpSichern = New System.Windows.Forms.GroupBox()
        Me.comSichern = New System.Windows.Forms.Button()
        Me.grbFall = New System.Windows.Forms.GroupBox()
        Me.grbZeit = New System.Windows.Forms.GroupBox()
        Me.comDatum = New System.Windows.Forms.Button()
        Me.comZeit = New System.Windows.Forms.Button()
        Me.grbTime = New System.Windows.Forms.GroupBox()
        Me.lblZeit = New System.Windows.Forms.TextBox()
        Me.grbDate = New System.Windows.Forms.GroupBox()
        Me.lblDatum = New System.Windows.Forms.TextBox()
        Me.grbName = New System.Windows.Forms.GroupBox()
        Me.lblFall = New System.Windows.Forms.TextBox()
        Me.grbErgebnis = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Achtung = New System.Windows.Forms.TextBox()
        Me.frmAnalog = New System.Windows.Forms.GroupBox()
        Me.AnalogTxt = New System.Windows.Forms.TextBox()
        Me.frmDezimal = New System.Windows.Forms.GroupBox()
        Me.DezText = New System.Windows.Forms.TextBox()
        Me.grbButton = New System.Windows.Forms.GroupBox()
        Me.comNeutest = New System.Windows.Forms.Button()
        Me.comRestar = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SavesAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.shpGefuehrt = New System.Windows.Forms.GroupBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.frmDialogbox.SuspendLayout()
        Me.grbEingaben.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.shpSelbst.SuspendLayout()
        Me.grbKriterien.SuspendLayout()
        CType(Me.PictureBoxlivuU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRigrU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLivvU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxImwU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxZsaU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxAceU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTropU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxAtroU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxElekmU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxElekaU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLivkU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLivmU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLivdU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLivbU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRigmU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRigbU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRecU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLivuO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRigrO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLivvO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxImwO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxZsaO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxAceO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTropO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxAtroO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxElekmO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxElekaO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLivkO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLivmO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLivdO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLivbO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRigmO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRecO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRigbO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.shpSichern.SuspendLayout()
        Me.grbFall.SuspendLayout()
        Me.grbZeit.SuspendLayout()
        Me.grbTime.SuspendLayout()
        Me.grbDate.SuspendLayout()
        Me.grbName.SuspendLayout()
        Me.grbErgebnis.SuspendLayout()
        Me.frmAnalog.SuspendLayout()
        Me.frmDezimal.SuspendLayout()
        Me.grbButton.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.shpGefuehrt.SuspendLayout()
        Me.SuspendLayout()
        '
        'frmDialogbox
        '
        Me.frmDialogbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.frmDialogbox.Controls.Add(Me.Label1)
        Me.frmDialogbox.Controls.Add(Me.rtfDruck)
        Me.frmDialogbox.Controls.Add(Me.livListe1)
        Me.frmDialogbox.Controls.Add(Me.rtfNotes)
        Me.frmDialogbox.Controls.Add(Me.grbEingaben)
        Me.frmDialogbox.Controls.Add(Me.lblLicense)
        Me.frmDialogbox.Controls.Add(Me.Picture1)
        Me.frmDialogbox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.frmDialogbox.Location = New System.Drawing.Point(8, 10)
        Me.frmDialogbox.Name = "frmDialogbox"
        Me.frmDialogbox.Size = New System.Drawing.Size(865, 660)
        Me.frmDialogbox.TabIndex = 84
        Me.frmDialogbox.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(276, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(310, 23)
        Me.Label1.TabIndex = 94
        Me.Label1.Text = "BrasaVex - Death Time program 3.0"
        '
        'rtfDruck
        '
        Me.rtfDruck.Location = New System.Drawing.Point(162, 273)
        Me.rtfDruck.Name = "rtfDruck"
        Me.rtfDruck.Size = New System.Drawing.Size(100, 96)
        Me.rtfDruck.TabIndex = 93
        Me.rtfDruck.Text = ""
        Me.rtfDruck.Visible = False
        '
        'livListe1
        '
        Me.livListe1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.livListe1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livListe1.Location = New System.Drawing.Point(470, 205)
        Me.livListe1.MaximumSize = New System.Drawing.Size(814, 479)
        Me.livListe1.MinimumSize = New System.Drawing.Size(814, 470)
        Me.livListe1.Name = "livListe1"
        Me.livListe1.Size = New System.Drawing.Size(814, 470)
        Me.livListe1.TabIndex = 92
        Me.livListe1.UseCompatibleStateImageBehavior = False
        Me.livListe1.Visible = False
        '
        'rtfNotes
        '
        Me.rtfNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtfNotes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rtfNotes.Location = New System.Drawing.Point(12, 156)
        Me.rtfNotes.MaximumSize = New System.Drawing.Size(1000, 1000)
        Me.rtfNotes.MinimumSize = New System.Drawing.Size(100, 100)
        Me.rtfNotes.Name = "rtfNotes"
        Me.rtfNotes.Size = New System.Drawing.Size(844, 495)
        Me.rtfNotes.TabIndex = 91
        Me.rtfNotes.Text = ""
        Me.rtfNotes.Visible = False
        '
        'grbEingaben
        '
        Me.grbEingaben.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grbEingaben.Controls.Add(Me.txtEingabe)
        Me.grbEingaben.Controls.Add(Me.lblEmpfehlung)
        Me.grbEingaben.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbEingaben.Location = New System.Drawing.Point(9, 66)
        Me.grbEingaben.Name = "grbEingaben"
        Me.grbEingaben.Size = New System.Drawing.Size(847, 81)
        Me.grbEingaben.TabIndex = 85
        Me.grbEingaben.TabStop = False
        Me.grbEingaben.Text = "Recommended Examination"
        '
        'txtEingabe
        '
        Me.txtEingabe.BackColor = System.Drawing.SystemColors.Window
        Me.txtEingabe.Location = New System.Drawing.Point(437, 42)
        Me.txtEingabe.Name = "txtEingabe"
        Me.txtEingabe.Size = New System.Drawing.Size(373, 26)
        Me.txtEingabe.TabIndex = 1
        '
        'lblEmpfehlung
        '
        Me.lblEmpfehlung.AutoSize = False
        Me.lblEmpfehlung.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEmpfehlung.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpfehlung.Location = New System.Drawing.Point(15, 42)
        Me.lblEmpfehlung.MaximumSize = New System.Drawing.Size(200, 200)
        Me.lblEmpfehlung.MinimumSize = New System.Drawing.Size(400, 0)
        Me.lblEmpfehlung.Name = "lblEmpfehlung"
        Me.lblEmpfehlung.Size = New System.Drawing.Size(400, 25)
        Me.lblEmpfehlung.TabIndex = 86
        Me.lblEmpfehlung.Text = "Designation of case"
        Me.lblEmpfehlung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLicense
        '
        Me.lblLicense.AutoSize = True
        Me.lblLicense.Font = New System.Drawing.Font("Arial Black", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicense.ForeColor = System.Drawing.Color.Maroon
        Me.lblLicense.Location = New System.Drawing.Point(20, 34)
        Me.lblLicense.Name = "lblLicense"
        Me.lblLicense.Size = New System.Drawing.Size(129, 23)
        Me.lblLicense.TabIndex = 83
        Me.lblLicense.Text = "Licensed to : "
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Location = New System.Drawing.Point(9, 153)
        Me.Picture1.Margin = New System.Windows.Forms.Padding(6)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(847, 498)
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture1.TabIndex = 0
        Me.Picture1.TabStop = False
        '
        'shpSelbst
        '
        Me.shpSelbst.BackColor = System.Drawing.Color.LightSalmon
        Me.shpSelbst.Controls.Add(Me.grbKriterien)
        Me.shpSelbst.Controls.Add(Me.grbFall)
        Me.shpSelbst.Location = New System.Drawing.Point(0, 27)
        Me.shpSelbst.Name = "shpSelbst"
        Me.shpSelbst.Size = New System.Drawing.Size(434, 858)
        Me.shpSelbst.TabIndex = 88
        Me.shpSelbst.TabStop = False
        '
        'grbKriterien
        '
        Me.grbKriterien.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grbKriterien.Controls.Add(Me.PictureBoxlivuU)
        Me.grbKriterien.Controls.Add(Me.PictureBoxRigrU)
        Me.grbKriterien.Controls.Add(Me.PictureBoxLivvU)
        Me.grbKriterien.Controls.Add(Me.PictureBoxImwU)
        Me.grbKriterien.Controls.Add(Me.PictureBoxZsaU)
        Me.grbKriterien.Controls.Add(Me.PictureBoxAceU)
        Me.grbKriterien.Controls.Add(Me.PictureBoxTropU)
        Me.grbKriterien.Controls.Add(Me.PictureBoxAtroU)
        Me.grbKriterien.Controls.Add(Me.PictureBoxElekmU)
        Me.grbKriterien.Controls.Add(Me.PictureBoxElekaU)
        Me.grbKriterien.Controls.Add(Me.PictureBoxLivkU)
        Me.grbKriterien.Controls.Add(Me.PictureBoxLivmU)
        Me.grbKriterien.Controls.Add(Me.PictureBoxLivdU)
        Me.grbKriterien.Controls.Add(Me.PictureBoxLivbU)
        Me.grbKriterien.Controls.Add(Me.PictureBoxRigmU)
        Me.grbKriterien.Controls.Add(Me.PictureBoxRigbU)
        Me.grbKriterien.Controls.Add(Me.PictureBoxRecU)
        Me.grbKriterien.Controls.Add(Me.PictureBoxLivuO)
        Me.grbKriterien.Controls.Add(Me.PictureBoxRigrO)
        Me.grbKriterien.Controls.Add(Me.PictureBoxLivvO)
        Me.grbKriterien.Controls.Add(Me.PictureBoxImwO)
        Me.grbKriterien.Controls.Add(Me.PictureBoxZsaO)
        Me.grbKriterien.Controls.Add(Me.PictureBoxAceO)
        Me.grbKriterien.Controls.Add(Me.PictureBoxTropO)
        Me.grbKriterien.Controls.Add(Me.PictureBoxAtroO)
        Me.grbKriterien.Controls.Add(Me.PictureBoxElekmO)
        Me.grbKriterien.Controls.Add(Me.PictureBoxElekaO)
        Me.grbKriterien.Controls.Add(Me.PictureBoxLivkO)
        Me.grbKriterien.Controls.Add(Me.PictureBoxLivmO)
        Me.grbKriterien.Controls.Add(Me.PictureBoxLivdO)
        Me.grbKriterien.Controls.Add(Me.PictureBoxLivbO)
        Me.grbKriterien.Controls.Add(Me.PictureBoxRigmO)
        Me.grbKriterien.Controls.Add(Me.PictureBoxRecO)
        Me.grbKriterien.Controls.Add(Me.PictureBoxRigbO)
        Me.grbKriterien.Controls.Add(Me.lblLivorU)
        Me.grbKriterien.Controls.Add(Me.lblRigorW)
        Me.grbKriterien.Controls.Add(Me.lblLivorV)
        Me.grbKriterien.Controls.Add(Me.lblImw)
        Me.grbKriterien.Controls.Add(Me.lblZsako)
        Me.grbKriterien.Controls.Add(Me.lblAch)
        Me.grbKriterien.Controls.Add(Me.lblTropi)
        Me.grbKriterien.Controls.Add(Me.lblAtropin)
        Me.grbKriterien.Controls.Add(Me.lblElektrikM)
        Me.grbKriterien.Controls.Add(Me.lblElektrikA)
        Me.grbKriterien.Controls.Add(Me.lblLivorK)
        Me.grbKriterien.Controls.Add(Me.lblLivorM)
        Me.grbKriterien.Controls.Add(Me.lblLivorD)
        Me.grbKriterien.Controls.Add(Me.lblLivorB)
        Me.grbKriterien.Controls.Add(Me.lblRigorM)
        Me.grbKriterien.Controls.Add(Me.lblRigorB)
        Me.grbKriterien.Controls.Add(Me.txtLivorU)
        Me.grbKriterien.Controls.Add(Me.txtRigorW)
        Me.grbKriterien.Controls.Add(Me.txtLivorV)
        Me.grbKriterien.Controls.Add(Me.txtImw)
        Me.grbKriterien.Controls.Add(Me.txtZsako)
        Me.grbKriterien.Controls.Add(Me.txtAch)
        Me.grbKriterien.Controls.Add(Me.txtTropi)
        Me.grbKriterien.Controls.Add(Me.txtAtropin)
        Me.grbKriterien.Controls.Add(Me.txtElekM)
        Me.grbKriterien.Controls.Add(Me.txtElekA)
        Me.grbKriterien.Controls.Add(Me.txtLivorK)
        Me.grbKriterien.Controls.Add(Me.txtLivorM)
        Me.grbKriterien.Controls.Add(Me.txtLivorD)
        Me.grbKriterien.Controls.Add(Me.txtLivorB)
        Me.grbKriterien.Controls.Add(Me.txtRigorM)
        Me.grbKriterien.Controls.Add(Me.txtRigorB)
        Me.grbKriterien.Controls.Add(Me.txtFaktor57)
        Me.grbKriterien.Controls.Add(Me.txtFaktor46)
        Me.grbKriterien.Controls.Add(Me.lblGewicht)
        Me.grbKriterien.Controls.Add(Me.lblFaktor)
        Me.grbKriterien.Controls.Add(Me.lblTumg)
        Me.grbKriterien.Controls.Add(Me.lblTrek)
        Me.grbKriterien.Controls.Add(Me.lblAtemp)
        Me.grbKriterien.Controls.Add(Me.txtFaktor2)
        Me.grbKriterien.Controls.Add(Me.txtGewicht2)
        Me.grbKriterien.Controls.Add(Me.txtTumg2)
        Me.grbKriterien.Controls.Add(Me.txtFaktor1)
        Me.grbKriterien.Controls.Add(Me.txtGewicht1)
        Me.grbKriterien.Controls.Add(Me.txtTumg1)
        Me.grbKriterien.Controls.Add(Me.txtTrek)
        Me.grbKriterien.Controls.Add(Me.txtAtemp)
        Me.grbKriterien.Controls.Add(Me.shpSichern)
        Me.grbKriterien.Location = New System.Drawing.Point(6, 207)
        Me.grbKriterien.Name = "grbKriterien"
        Me.grbKriterien.Size = New System.Drawing.Size(419, 645)
        Me.grbKriterien.TabIndex = 90
        Me.grbKriterien.TabStop = False
        '
        'PictureBoxlivuU
        '
        Me.PictureBoxlivuU.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxlivuU.Image = CType(resources.GetObject("PictureBoxlivuU.Image"), System.Drawing.Image)
        Me.PictureBoxlivuU.Location = New System.Drawing.Point(303, 599)
        Me.PictureBoxlivuU.Name = "PictureBoxlivuU"
        Me.PictureBoxlivuU.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxlivuU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxlivuU.TabIndex = 115
        Me.PictureBoxlivuU.TabStop = False
        Me.PictureBoxlivuU.Visible = False
        '
        'PictureBoxRigrU
        '
        Me.PictureBoxRigrU.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxRigrU.Image = CType(resources.GetObject("PictureBoxRigrU.Image"), System.Drawing.Image)
        Me.PictureBoxRigrU.Location = New System.Drawing.Point(303, 574)
        Me.PictureBoxRigrU.Name = "PictureBoxRigrU"
        Me.PictureBoxRigrU.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxRigrU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxRigrU.TabIndex = 114
        Me.PictureBoxRigrU.TabStop = False
        Me.PictureBoxRigrU.Visible = False
        '
        'PictureBoxLivvU
        '
        Me.PictureBoxLivvU.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxLivvU.Image = CType(resources.GetObject("PictureBoxLivvU.Image"), System.Drawing.Image)
        Me.PictureBoxLivvU.Location = New System.Drawing.Point(303, 551)
        Me.PictureBoxLivvU.Name = "PictureBoxLivvU"
        Me.PictureBoxLivvU.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxLivvU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxLivvU.TabIndex = 113
        Me.PictureBoxLivvU.TabStop = False
        Me.PictureBoxLivvU.Visible = False
        '
        'PictureBoxImwU
        '
        Me.PictureBoxImwU.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxImwU.Image = CType(resources.GetObject("PictureBoxImwU.Image"), System.Drawing.Image)
        Me.PictureBoxImwU.Location = New System.Drawing.Point(303, 519)
        Me.PictureBoxImwU.Name = "PictureBoxImwU"
        Me.PictureBoxImwU.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxImwU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxImwU.TabIndex = 112
        Me.PictureBoxImwU.TabStop = False
        Me.PictureBoxImwU.Visible = False
        '
        'PictureBoxZsaU
        '
        Me.PictureBoxZsaU.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxZsaU.Image = CType(resources.GetObject("PictureBoxZsaU.Image"), System.Drawing.Image)
        Me.PictureBoxZsaU.Location = New System.Drawing.Point(303, 494)
        Me.PictureBoxZsaU.Name = "PictureBoxZsaU"
        Me.PictureBoxZsaU.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxZsaU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxZsaU.TabIndex = 111
        Me.PictureBoxZsaU.TabStop = False
        Me.PictureBoxZsaU.Visible = False
        '
        'PictureBoxAceU
        '
        Me.PictureBoxAceU.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxAceU.Image = CType(resources.GetObject("PictureBoxAceU.Image"), System.Drawing.Image)
        Me.PictureBoxAceU.Location = New System.Drawing.Point(303, 462)
        Me.PictureBoxAceU.Name = "PictureBoxAceU"
        Me.PictureBoxAceU.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxAceU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxAceU.TabIndex = 110
        Me.PictureBoxAceU.TabStop = False
        Me.PictureBoxAceU.Visible = False
        '
        'PictureBoxTropU
        '
        Me.PictureBoxTropU.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxTropU.Image = CType(resources.GetObject("PictureBoxTropU.Image"), System.Drawing.Image)
        Me.PictureBoxTropU.Location = New System.Drawing.Point(303, 433)
        Me.PictureBoxTropU.Name = "PictureBoxTropU"
        Me.PictureBoxTropU.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxTropU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxTropU.TabIndex = 109
        Me.PictureBoxTropU.TabStop = False
        Me.PictureBoxTropU.Visible = False
        '
        'PictureBoxAtroU
        '
        Me.PictureBoxAtroU.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxAtroU.Image = CType(resources.GetObject("PictureBoxAtroU.Image"), System.Drawing.Image)
        Me.PictureBoxAtroU.Location = New System.Drawing.Point(303, 407)
        Me.PictureBoxAtroU.Name = "PictureBoxAtroU"
        Me.PictureBoxAtroU.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxAtroU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxAtroU.TabIndex = 108
        Me.PictureBoxAtroU.TabStop = False
        Me.PictureBoxAtroU.Visible = False
        '
        'PictureBoxElekmU
        '
        Me.PictureBoxElekmU.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxElekmU.Image = CType(resources.GetObject("PictureBoxElekmU.Image"), System.Drawing.Image)
        Me.PictureBoxElekmU.Location = New System.Drawing.Point(303, 375)
        Me.PictureBoxElekmU.Name = "PictureBoxElekmU"
        Me.PictureBoxElekmU.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxElekmU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxElekmU.TabIndex = 107
        Me.PictureBoxElekmU.TabStop = False
        Me.PictureBoxElekmU.Visible = False
        '
        'PictureBoxElekaU
        '
        Me.PictureBoxElekaU.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxElekaU.Image = CType(resources.GetObject("PictureBoxElekaU.Image"), System.Drawing.Image)
        Me.PictureBoxElekaU.Location = New System.Drawing.Point(303, 352)
        Me.PictureBoxElekaU.Name = "PictureBoxElekaU"
        Me.PictureBoxElekaU.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxElekaU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxElekaU.TabIndex = 106
        Me.PictureBoxElekaU.TabStop = False
        Me.PictureBoxElekaU.Visible = False
        '
        'PictureBoxLivkU
        '
        Me.PictureBoxLivkU.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxLivkU.Image = CType(resources.GetObject("PictureBoxLivkU.Image"), System.Drawing.Image)
        Me.PictureBoxLivkU.Location = New System.Drawing.Point(303, 317)
        Me.PictureBoxLivkU.Name = "PictureBoxLivkU"
        Me.PictureBoxLivkU.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxLivkU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxLivkU.TabIndex = 105
        Me.PictureBoxLivkU.TabStop = False
        Me.PictureBoxLivkU.Visible = False
        '
        'PictureBoxLivmU
        '
        Me.PictureBoxLivmU.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxLivmU.Image = CType(resources.GetObject("PictureBoxLivmU.Image"), System.Drawing.Image)
        Me.PictureBoxLivmU.Location = New System.Drawing.Point(303, 291)
        Me.PictureBoxLivmU.Name = "PictureBoxLivmU"
        Me.PictureBoxLivmU.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxLivmU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxLivmU.TabIndex = 104
        Me.PictureBoxLivmU.TabStop = False
        Me.PictureBoxLivmU.Visible = False
        '
        'PictureBoxLivdU
        '
        Me.PictureBoxLivdU.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxLivdU.Image = CType(resources.GetObject("PictureBoxLivdU.Image"), System.Drawing.Image)
        Me.PictureBoxLivdU.Location = New System.Drawing.Point(303, 265)
        Me.PictureBoxLivdU.Name = "PictureBoxLivdU"
        Me.PictureBoxLivdU.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxLivdU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxLivdU.TabIndex = 103
        Me.PictureBoxLivdU.TabStop = False
        Me.PictureBoxLivdU.Visible = False
        '
        'PictureBoxLivbU
        '
        Me.PictureBoxLivbU.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxLivbU.Image = CType(resources.GetObject("PictureBoxLivbU.Image"), System.Drawing.Image)
        Me.PictureBoxLivbU.Location = New System.Drawing.Point(303, 239)
        Me.PictureBoxLivbU.Name = "PictureBoxLivbU"
        Me.PictureBoxLivbU.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxLivbU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxLivbU.TabIndex = 102
        Me.PictureBoxLivbU.TabStop = False
        Me.PictureBoxLivbU.Visible = False
        '
        'PictureBoxRigmU
        '
        Me.PictureBoxRigmU.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxRigmU.ErrorImage = Nothing
        Me.PictureBoxRigmU.Image = My.Resources.Resources.PfeilRot2
        Me.PictureBoxRigmU.InitialImage = Nothing
        Me.PictureBoxRigmU.Location = New System.Drawing.Point(303, 206)
        Me.PictureBoxRigmU.Name = "PictureBoxRigmU"
        Me.PictureBoxRigmU.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxRigmU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxRigmU.TabIndex = 101
        Me.PictureBoxRigmU.TabStop = False
        Me.PictureBoxRigmU.Visible = False
        '
        'PictureBoxRigbU
        '
        Me.PictureBoxRigbU.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxRigbU.Image = My.Resources.Resources.PfeilRot2
        Me.PictureBoxRigbU.Location = New System.Drawing.Point(303, 180)
        Me.PictureBoxRigbU.Name = "PictureBoxRigbU"
        Me.PictureBoxRigbU.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxRigbU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxRigbU.TabIndex = 100
        Me.PictureBoxRigbU.TabStop = False
        Me.PictureBoxRigbU.Visible = False
        '
        'PictureBoxRecU
        '
        Me.PictureBoxRecU.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxRecU.Image = My.Resources.Resources.PfeilRot2
        Me.PictureBoxRecU.Location = New System.Drawing.Point(305, 69)
        Me.PictureBoxRecU.Name = "PictureBoxRecU"
        Me.PictureBoxRecU.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxRecU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxRecU.TabIndex = 99
        Me.PictureBoxRecU.TabStop = False
        Me.PictureBoxRecU.Visible = False
        '
        'PictureBoxLivuO
        '
        Me.PictureBoxLivuO.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxLivuO.Image = CType(resources.GetObject("PictureBoxLivuO.Image"), System.Drawing.Image)
        Me.PictureBoxLivuO.Location = New System.Drawing.Point(353, 599)
        Me.PictureBoxLivuO.Name = "PictureBoxLivuO"
        Me.PictureBoxLivuO.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxLivuO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxLivuO.TabIndex = 98
        Me.PictureBoxLivuO.TabStop = False
        Me.PictureBoxLivuO.Visible = False
        '
        'PictureBoxRigrO
        '
        Me.PictureBoxRigrO.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxRigrO.Image = CType(resources.GetObject("PictureBoxRigrO.Image"), System.Drawing.Image)
        Me.PictureBoxRigrO.Location = New System.Drawing.Point(353, 574)
        Me.PictureBoxRigrO.Name = "PictureBoxRigrO"
        Me.PictureBoxRigrO.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxRigrO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxRigrO.TabIndex = 97
        Me.PictureBoxRigrO.TabStop = False
        Me.PictureBoxRigrO.Visible = False
        '
        'PictureBoxLivvO
        '
        Me.PictureBoxLivvO.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxLivvO.Image = CType(resources.GetObject("PictureBoxLivvO.Image"), System.Drawing.Image)
        Me.PictureBoxLivvO.Location = New System.Drawing.Point(353, 551)
        Me.PictureBoxLivvO.Name = "PictureBoxLivvO"
        Me.PictureBoxLivvO.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxLivvO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxLivvO.TabIndex = 96
        Me.PictureBoxLivvO.TabStop = False
        Me.PictureBoxLivvO.Visible = False
        '
        'PictureBoxImwO
        '
        Me.PictureBoxImwO.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxImwO.Image = CType(resources.GetObject("PictureBoxImwO.Image"), System.Drawing.Image)
        Me.PictureBoxImwO.Location = New System.Drawing.Point(353, 517)
        Me.PictureBoxImwO.Name = "PictureBoxImwO"
        Me.PictureBoxImwO.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxImwO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxImwO.TabIndex = 95
        Me.PictureBoxImwO.TabStop = False
        Me.PictureBoxImwO.Visible = False
        '
        'PictureBoxZsaO
        '
        Me.PictureBoxZsaO.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxZsaO.Image = CType(resources.GetObject("PictureBoxZsaO.Image"), System.Drawing.Image)
        Me.PictureBoxZsaO.Location = New System.Drawing.Point(353, 494)
        Me.PictureBoxZsaO.Name = "PictureBoxZsaO"
        Me.PictureBoxZsaO.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxZsaO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxZsaO.TabIndex = 94
        Me.PictureBoxZsaO.TabStop = False
        Me.PictureBoxZsaO.Visible = False
        '
        'PictureBoxAceO
        '
        Me.PictureBoxAceO.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxAceO.Image = CType(resources.GetObject("PictureBoxAceO.Image"), System.Drawing.Image)
        Me.PictureBoxAceO.Location = New System.Drawing.Point(353, 460)
        Me.PictureBoxAceO.Name = "PictureBoxAceO"
        Me.PictureBoxAceO.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxAceO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxAceO.TabIndex = 93
        Me.PictureBoxAceO.TabStop = False
        Me.PictureBoxAceO.Visible = False
        '
        'PictureBoxTropO
        '
        Me.PictureBoxTropO.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxTropO.Image = CType(resources.GetObject("PictureBoxTropO.Image"), System.Drawing.Image)
        Me.PictureBoxTropO.Location = New System.Drawing.Point(353, 433)
        Me.PictureBoxTropO.Name = "PictureBoxTropO"
        Me.PictureBoxTropO.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxTropO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxTropO.TabIndex = 92
        Me.PictureBoxTropO.TabStop = False
        Me.PictureBoxTropO.Visible = False
        '
        'PictureBoxAtroO
        '
        Me.PictureBoxAtroO.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxAtroO.Image = CType(resources.GetObject("PictureBoxAtroO.Image"), System.Drawing.Image)
        Me.PictureBoxAtroO.Location = New System.Drawing.Point(353, 407)
        Me.PictureBoxAtroO.Name = "PictureBoxAtroO"
        Me.PictureBoxAtroO.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxAtroO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxAtroO.TabIndex = 91
        Me.PictureBoxAtroO.TabStop = False
        Me.PictureBoxAtroO.Visible = False
        '
        'PictureBoxElekmO
        '
        Me.PictureBoxElekmO.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxElekmO.Image = CType(resources.GetObject("PictureBoxElekmO.Image"), System.Drawing.Image)
        Me.PictureBoxElekmO.Location = New System.Drawing.Point(353, 375)
        Me.PictureBoxElekmO.Name = "PictureBoxElekmO"
        Me.PictureBoxElekmO.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxElekmO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxElekmO.TabIndex = 90
        Me.PictureBoxElekmO.TabStop = False
        Me.PictureBoxElekmO.Visible = False
        '
        'PictureBoxElekaO
        '
        Me.PictureBoxElekaO.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxElekaO.Image = CType(resources.GetObject("PictureBoxElekaO.Image"), System.Drawing.Image)
        Me.PictureBoxElekaO.Location = New System.Drawing.Point(353, 352)
        Me.PictureBoxElekaO.Name = "PictureBoxElekaO"
        Me.PictureBoxElekaO.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxElekaO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxElekaO.TabIndex = 89
        Me.PictureBoxElekaO.TabStop = False
        Me.PictureBoxElekaO.Visible = False
        '
        'PictureBoxLivkO
        '
        Me.PictureBoxLivkO.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxLivkO.Image = CType(resources.GetObject("PictureBoxLivkO.Image"), System.Drawing.Image)
        Me.PictureBoxLivkO.Location = New System.Drawing.Point(353, 317)
        Me.PictureBoxLivkO.Name = "PictureBoxLivkO"
        Me.PictureBoxLivkO.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxLivkO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxLivkO.TabIndex = 88
        Me.PictureBoxLivkO.TabStop = False
        Me.PictureBoxLivkO.Visible = False
        '
        'PictureBoxLivmO
        '
        Me.PictureBoxLivmO.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxLivmO.Image = CType(resources.GetObject("PictureBoxLivmO.Image"), System.Drawing.Image)
        Me.PictureBoxLivmO.Location = New System.Drawing.Point(353, 291)
        Me.PictureBoxLivmO.Name = "PictureBoxLivmO"
        Me.PictureBoxLivmO.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxLivmO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxLivmO.TabIndex = 87
        Me.PictureBoxLivmO.TabStop = False
        Me.PictureBoxLivmO.Visible = False
        '
        'PictureBoxLivdO
        '
        Me.PictureBoxLivdO.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxLivdO.Image = CType(resources.GetObject("PictureBoxLivdO.Image"), System.Drawing.Image)
        Me.PictureBoxLivdO.Location = New System.Drawing.Point(353, 268)
        Me.PictureBoxLivdO.Name = "PictureBoxLivdO"
        Me.PictureBoxLivdO.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxLivdO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxLivdO.TabIndex = 86
        Me.PictureBoxLivdO.TabStop = False
        Me.PictureBoxLivdO.Visible = False
        '
        'PictureBoxLivbO
        '
        Me.PictureBoxLivbO.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxLivbO.Image = CType(resources.GetObject("PictureBoxLivbO.Image"), System.Drawing.Image)
        Me.PictureBoxLivbO.Location = New System.Drawing.Point(353, 241)
        Me.PictureBoxLivbO.Name = "PictureBoxLivbO"
        Me.PictureBoxLivbO.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxLivbO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxLivbO.TabIndex = 85
        Me.PictureBoxLivbO.TabStop = False
        Me.PictureBoxLivbO.Visible = False
        '
        'PictureBoxRigmO
        '
        Me.PictureBoxRigmO.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxRigmO.Image = CType(resources.GetObject("PictureBoxRigmO.Image"), System.Drawing.Image)
        Me.PictureBoxRigmO.Location = New System.Drawing.Point(353, 206)
        Me.PictureBoxRigmO.Name = "PictureBoxRigmO"
        Me.PictureBoxRigmO.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxRigmO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxRigmO.TabIndex = 84
        Me.PictureBoxRigmO.TabStop = False
        Me.PictureBoxRigmO.Visible = False
        '
        'PictureBoxRecO
        '
        Me.PictureBoxRecO.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxRecO.Image = My.Resources.Resources.PfeilBlau2
        Me.PictureBoxRecO.Location = New System.Drawing.Point(357, 69)
        Me.PictureBoxRecO.Name = "PictureBoxRecO"
        Me.PictureBoxRecO.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxRecO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxRecO.TabIndex = 83
        Me.PictureBoxRecO.TabStop = False
        Me.PictureBoxRecO.Visible = False
        '
        'PictureBoxRigbO
        '
        Me.PictureBoxRigbO.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxRigbO.Image = CType(resources.GetObject("PictureBoxRigbO.Image"), System.Drawing.Image)
        Me.PictureBoxRigbO.Location = New System.Drawing.Point(353, 180)
        Me.PictureBoxRigbO.Name = "PictureBoxRigbO"
        Me.PictureBoxRigbO.Size = New System.Drawing.Size(50, 26)
        Me.PictureBoxRigbO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxRigbO.TabIndex = 0
        Me.PictureBoxRigbO.TabStop = False
        Me.PictureBoxRigbO.Visible = False
        '
        'lblLivorU
        '
        Me.lblLivorU.AutoSize = True
        Me.lblLivorU.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblLivorU.Cursor = System.Windows.Forms.Cursors.Help
        Me.lblLivorU.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLivorU.Location = New System.Drawing.Point(54, 599)
        Me.lblLivorU.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblLivorU.MinimumSize = New System.Drawing.Size(349, 26)
        Me.lblLivorU.Name = "lblLivorU"
        Me.lblLivorU.Size = New System.Drawing.Size(349, 26)
        Me.lblLivorU.TabIndex = 82
        Me.lblLivorU.Text = "Incomplete shifting of livores"
        Me.ToolTip1.SetToolTip(Me.lblLivorU, "Incomplete shifting of livores" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "YES: Max = 24 hours" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NO " & _
                ": Min  =    4 hours")
        '
        'lblRigorW
        '
        Me.lblRigorW.AutoSize = True
        Me.lblRigorW.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblRigorW.Cursor = System.Windows.Forms.Cursors.Help
        Me.lblRigorW.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRigorW.Location = New System.Drawing.Point(54, 573)
        Me.lblRigorW.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblRigorW.MinimumSize = New System.Drawing.Size(349, 26)
        Me.lblRigorW.Name = "lblRigorW"
        Me.lblRigorW.Size = New System.Drawing.Size(349, 26)
        Me.lblRigorW.TabIndex = 81
        Me.lblRigorW.Text = "Reestablishment of rigor mortis"
        Me.ToolTip1.SetToolTip(Me.lblRigorW, "Reestablishment rigor mortis" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "YES: Max = 9.5 hours" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NO : " & _
                "Min  =  2    hours")
        '
        'lblLivorV
        '
        Me.lblLivorV.AutoSize = True
        Me.lblLivorV.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblLivorV.Cursor = System.Windows.Forms.Cursors.Help
        Me.lblLivorV.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLivorV.Location = New System.Drawing.Point(54, 551)
        Me.lblLivorV.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblLivorV.MinimumSize = New System.Drawing.Size(349, 26)
        Me.lblLivorV.Name = "lblLivorV"
        Me.lblLivorV.Size = New System.Drawing.Size(349, 26)
        Me.lblLivorV.TabIndex = 80
        Me.lblLivorV.Text = "Complete shifting of livores"
        Me.ToolTip1.SetToolTip(Me.lblLivorV, "Complete shifting of livores" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "YES: Max = 6 hours" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NO" & _
                " : Min   =2 hours")
        '
        'lblImw
        '
        Me.lblImw.AutoSize = True
        Me.lblImw.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblImw.Cursor = System.Windows.Forms.Cursors.Help
        Me.lblImw.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImw.Location = New System.Drawing.Point(54, 517)
        Me.lblImw.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblImw.MinimumSize = New System.Drawing.Size(349, 26)
        Me.lblImw.Name = "lblImw"
        Me.lblImw.Size = New System.Drawing.Size(349, 26)
        Me.lblImw.TabIndex = 79
        Me.lblImw.Text = "Idiomuscular contraction"
        Me.ToolTip1.SetToolTip(Me.lblImw, "Idiomuscular contraction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "YES: Max = 13  hours" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NO " & _
                ": Min   = 1.5 hours")
        '
        'lblZsako
        '
        Me.lblZsako.AutoSize = True
        Me.lblZsako.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblZsako.Cursor = System.Windows.Forms.Cursors.Help
        Me.lblZsako.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZsako.Location = New System.Drawing.Point(54, 494)
        Me.lblZsako.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblZsako.MinimumSize = New System.Drawing.Size(349, 26)
        Me.lblZsako.Name = "lblZsako"
        Me.lblZsako.Size = New System.Drawing.Size(349, 26)
        Me.lblZsako.TabIndex = 78
        Me.lblZsako.Text = "ZSAKO's phenomenon"
        Me.ToolTip1.SetToolTip(Me.lblZsako, "ZSAKO's phenomenon" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "YES: Max = 2.5 hours")
        '
        'lblAch
        '
        Me.lblAch.AutoSize = True
        Me.lblAch.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblAch.Cursor = System.Windows.Forms.Cursors.Help
        Me.lblAch.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAch.Location = New System.Drawing.Point(54, 459)
        Me.lblAch.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblAch.MinimumSize = New System.Drawing.Size(349, 26)
        Me.lblAch.Name = "lblAch"
        Me.lblAch.Size = New System.Drawing.Size(349, 26)
        Me.lblAch.TabIndex = 77
        Me.lblAch.Text = "Acetylcholin"
        Me.ToolTip1.SetToolTip(Me.lblAch, "Acetylcholin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "YES: Max = 46 hours" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NO :" & _
                " Min  = 14 hours")
        '
        'lblTropi
        '
        Me.lblTropi.AutoSize = True
        Me.lblTropi.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblTropi.Cursor = System.Windows.Forms.Cursors.Help
        Me.lblTropi.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTropi.Location = New System.Drawing.Point(54, 433)
        Me.lblTropi.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblTropi.MinimumSize = New System.Drawing.Size(349, 26)
        Me.lblTropi.Name = "lblTropi"
        Me.lblTropi.Size = New System.Drawing.Size(349, 26)
        Me.lblTropi.TabIndex = 76
        Me.lblTropi.Text = "Tropicamid"
        Me.ToolTip1.SetToolTip(Me.lblTropi, "Tropicamid" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "YES: Max = 30 hours" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NO " & _
                ": Min   =  5 hours")
        '
        'lblAtropin
        '
        Me.lblAtropin.AutoSize = True
        Me.lblAtropin.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblAtropin.Cursor = System.Windows.Forms.Cursors.Help
        Me.lblAtropin.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAtropin.Location = New System.Drawing.Point(54, 407)
        Me.lblAtropin.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblAtropin.MinimumSize = New System.Drawing.Size(349, 26)
        Me.lblAtropin.Name = "lblAtropin"
        Me.lblAtropin.Size = New System.Drawing.Size(349, 26)
        Me.lblAtropin.TabIndex = 75
        Me.lblAtropin.Text = "Atropin / Cyclopent"
        Me.ToolTip1.SetToolTip(Me.lblAtropin, "Atropin / Cyclopent" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "YES: Max = 10 hours" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NO " & _
                ": Min   =  3 hours")
        '
        'lblElektrikM
        '
        Me.lblElektrikM.AutoSize = True
        Me.lblElektrikM.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblElektrikM.Cursor = System.Windows.Forms.Cursors.Help
        Me.lblElektrikM.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElektrikM.Location = New System.Drawing.Point(54, 375)
        Me.lblElektrikM.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblElektrikM.MinimumSize = New System.Drawing.Size(349, 26)
        Me.lblElektrikM.Name = "lblElektrikM"
        Me.lblElektrikM.Size = New System.Drawing.Size(349, 26)
        Me.lblElektrikM.TabIndex = 74
        Me.lblElektrikM.Text = "Electrical excitability mouth"
        Me.ToolTip1.SetToolTip(Me.lblElektrikM, "Electrical excitability mouth" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "YES: Max = 11 hours" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NO " & _
                ": Min   =   3 hours")
        '
        'lblElektrikA
        '
        Me.lblElektrikA.AutoSize = True
        Me.lblElektrikA.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblElektrikA.Cursor = System.Windows.Forms.Cursors.Help
        Me.lblElektrikA.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElektrikA.Location = New System.Drawing.Point(54, 352)
        Me.lblElektrikA.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblElektrikA.MinimumSize = New System.Drawing.Size(349, 26)
        Me.lblElektrikA.Name = "lblElektrikA"
        Me.lblElektrikA.Size = New System.Drawing.Size(349, 26)
        Me.lblElektrikA.TabIndex = 73
        Me.lblElektrikA.Text = "Electrical excitability eye"
        Me.ToolTip1.SetToolTip(Me.lblElektrikA, resources.GetString("lblElektrikA.ToolTip"))
        '
        'lblLivorK
        '
        Me.lblLivorK.AutoSize = True
        Me.lblLivorK.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblLivorK.Cursor = System.Windows.Forms.Cursors.Help
        Me.lblLivorK.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLivorK.Location = New System.Drawing.Point(54, 314)
        Me.lblLivorK.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblLivorK.MinimumSize = New System.Drawing.Size(349, 26)
        Me.lblLivorK.Name = "lblLivorK"
        Me.lblLivorK.Size = New System.Drawing.Size(349, 26)
        Me.lblLivorK.TabIndex = 72
        Me.lblLivorK.Text = "Lividity confluction"
        Me.ToolTip1.SetToolTip(Me.lblLivorK, "Lividity confluction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "YES: Min  = 1 hour" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NO : " & _
                "Max = 4 hours")
        '
        'lblLivorM
        '
        Me.lblLivorM.AutoSize = True
        Me.lblLivorM.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblLivorM.Cursor = System.Windows.Forms.Cursors.Help
        Me.lblLivorM.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLivorM.Location = New System.Drawing.Point(54, 288)
        Me.lblLivorM.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblLivorM.MinimumSize = New System.Drawing.Size(349, 26)
        Me.lblLivorM.Name = "lblLivorM"
        Me.lblLivorM.Size = New System.Drawing.Size(349, 26)
        Me.lblLivorM.TabIndex = 71
        Me.lblLivorM.Text = "Lividity maximum"
        Me.ToolTip1.SetToolTip(Me.lblLivorM, "Lividity maximum" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "YES: Min =    3 hours" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NO " & _
                ": Max = 16 hours")
        '
        'lblLivorD
        '
        Me.lblLivorD.AutoSize = True
        Me.lblLivorD.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblLivorD.Cursor = System.Windows.Forms.Cursors.Help
        Me.lblLivorD.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLivorD.Location = New System.Drawing.Point(54, 265)
        Me.lblLivorD.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblLivorD.MinimumSize = New System.Drawing.Size(349, 26)
        Me.lblLivorD.Name = "lblLivorD"
        Me.lblLivorD.Size = New System.Drawing.Size(349, 26)
        Me.lblLivorD.TabIndex = 70
        Me.lblLivorD.Text = "Lividity thumb pressure"
        Me.ToolTip1.SetToolTip(Me.lblLivorD, "Lividity thumb pressure" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "YES: Max = 20 hours" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NO " & _
                ": Min  =   1 hour")
        '
        'lblLivorB
        '
        Me.lblLivorB.AutoSize = True
        Me.lblLivorB.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblLivorB.Cursor = System.Windows.Forms.Cursors.Help
        Me.lblLivorB.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLivorB.Location = New System.Drawing.Point(54, 239)
        Me.lblLivorB.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblLivorB.MinimumSize = New System.Drawing.Size(349, 26)
        Me.lblLivorB.Name = "lblLivorB"
        Me.lblLivorB.Size = New System.Drawing.Size(349, 26)
        Me.lblLivorB.TabIndex = 69
        Me.lblLivorB.Text = "Lividity beginning"
        Me.ToolTip1.SetToolTip(Me.lblLivorB, "Lividity beginning" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "YES: Min  =  0 hours" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NO : " & _
                "Max = 3 hours")
        '
        'lblRigorM
        '
        Me.lblRigorM.AutoSize = True
        Me.lblRigorM.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblRigorM.Cursor = System.Windows.Forms.Cursors.Help
        Me.lblRigorM.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRigorM.Location = New System.Drawing.Point(54, 206)
        Me.lblRigorM.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblRigorM.MinimumSize = New System.Drawing.Size(349, 26)
        Me.lblRigorM.Name = "lblRigorM"
        Me.lblRigorM.Size = New System.Drawing.Size(349, 26)
        Me.lblRigorM.TabIndex = 68
        Me.lblRigorM.Text = "Rigor maximum"
        Me.ToolTip1.SetToolTip(Me.lblRigorM, "Rigor maximum" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "YES:  Min    = 2 hours" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NO  : Ma" & _
                "x = 20 hours")
        '
        'lblRigorB
        '
        Me.lblRigorB.AutoSize = True
        Me.lblRigorB.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblRigorB.Cursor = System.Windows.Forms.Cursors.Help
        Me.lblRigorB.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRigorB.Location = New System.Drawing.Point(54, 183)
        Me.lblRigorB.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblRigorB.MinimumSize = New System.Drawing.Size(349, 26)
        Me.lblRigorB.Name = "lblRigorB"
        Me.lblRigorB.Size = New System.Drawing.Size(349, 26)
        Me.lblRigorB.TabIndex = 67
        Me.lblRigorB.Tag = ""
        Me.lblRigorB.Text = "Rigor beginning"
        Me.ToolTip1.SetToolTip(Me.lblRigorB, "Rigor beginning" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "YES: Min  = 0.5 hours" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NO : " & _
                "Max = 7    hours")
        '
        'txtLivorU
        '
        Me.txtLivorU.Enabled = False
        Me.txtLivorU.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLivorU.Location = New System.Drawing.Point(4, 599)
        Me.txtLivorU.MaxLength = 1
        Me.txtLivorU.Name = "txtLivorU"
        Me.txtLivorU.ReadOnly = True
        Me.txtLivorU.Size = New System.Drawing.Size(48, 26)
        Me.txtLivorU.TabIndex = 24
        Me.txtLivorU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRigorW
        '
        Me.txtRigorW.Enabled = False
        Me.txtRigorW.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRigorW.Location = New System.Drawing.Point(4, 574)
        Me.txtRigorW.MaxLength = 1
        Me.txtRigorW.Name = "txtRigorW"
        Me.txtRigorW.ReadOnly = True
        Me.txtRigorW.Size = New System.Drawing.Size(48, 26)
        Me.txtRigorW.TabIndex = 23
        Me.txtRigorW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLivorV
        '
        Me.txtLivorV.Enabled = False
        Me.txtLivorV.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLivorV.Location = New System.Drawing.Point(4, 548)
        Me.txtLivorV.MaxLength = 1
        Me.txtLivorV.Name = "txtLivorV"
        Me.txtLivorV.ReadOnly = True
        Me.txtLivorV.Size = New System.Drawing.Size(48, 26)
        Me.txtLivorV.TabIndex = 22
        Me.txtLivorV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtImw
        '
        Me.txtImw.Enabled = False
        Me.txtImw.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImw.Location = New System.Drawing.Point(4, 517)
        Me.txtImw.MaxLength = 1
        Me.txtImw.Name = "txtImw"
        Me.txtImw.ReadOnly = True
        Me.txtImw.Size = New System.Drawing.Size(48, 26)
        Me.txtImw.TabIndex = 21
        Me.txtImw.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZsako
        '
        Me.txtZsako.Enabled = False
        Me.txtZsako.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZsako.Location = New System.Drawing.Point(4, 491)
        Me.txtZsako.MaxLength = 1
        Me.txtZsako.Name = "txtZsako"
        Me.txtZsako.ReadOnly = True
        Me.txtZsako.Size = New System.Drawing.Size(48, 26)
        Me.txtZsako.TabIndex = 20
        Me.txtZsako.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAch
        '
        Me.txtAch.Enabled = False
        Me.txtAch.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAch.Location = New System.Drawing.Point(4, 460)
        Me.txtAch.MaxLength = 1
        Me.txtAch.Name = "txtAch"
        Me.txtAch.ReadOnly = True
        Me.txtAch.Size = New System.Drawing.Size(48, 26)
        Me.txtAch.TabIndex = 19
        Me.txtAch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTropi
        '
        Me.txtTropi.Enabled = False
        Me.txtTropi.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTropi.Location = New System.Drawing.Point(4, 433)
        Me.txtTropi.MaxLength = 1
        Me.txtTropi.Name = "txtTropi"
        Me.txtTropi.ReadOnly = True
        Me.txtTropi.Size = New System.Drawing.Size(48, 26)
        Me.txtTropi.TabIndex = 18
        Me.txtTropi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAtropin
        '
        Me.txtAtropin.Enabled = False
        Me.txtAtropin.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAtropin.Location = New System.Drawing.Point(4, 407)
        Me.txtAtropin.MaxLength = 1
        Me.txtAtropin.Name = "txtAtropin"
        Me.txtAtropin.ReadOnly = True
        Me.txtAtropin.Size = New System.Drawing.Size(48, 26)
        Me.txtAtropin.TabIndex = 17
        Me.txtAtropin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtElekM
        '
        Me.txtElekM.Enabled = False
        Me.txtElekM.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtElekM.Location = New System.Drawing.Point(4, 375)
        Me.txtElekM.MaxLength = 1
        Me.txtElekM.Name = "txtElekM"
        Me.txtElekM.ReadOnly = True
        Me.txtElekM.Size = New System.Drawing.Size(48, 26)
        Me.txtElekM.TabIndex = 16
        Me.txtElekM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtElekA
        '
        Me.txtElekA.Enabled = False
        Me.txtElekA.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtElekA.Location = New System.Drawing.Point(4, 349)
        Me.txtElekA.MaxLength = 1
        Me.txtElekA.Name = "txtElekA"
        Me.txtElekA.ReadOnly = True
        Me.txtElekA.Size = New System.Drawing.Size(48, 26)
        Me.txtElekA.TabIndex = 15
        Me.txtElekA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLivorK
        '
        Me.txtLivorK.Enabled = False
        Me.txtLivorK.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLivorK.Location = New System.Drawing.Point(4, 317)
        Me.txtLivorK.MaxLength = 1
        Me.txtLivorK.Name = "txtLivorK"
        Me.txtLivorK.ReadOnly = True
        Me.txtLivorK.Size = New System.Drawing.Size(48, 26)
        Me.txtLivorK.TabIndex = 14
        Me.txtLivorK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLivorM
        '
        Me.txtLivorM.Enabled = False
        Me.txtLivorM.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLivorM.Location = New System.Drawing.Point(4, 291)
        Me.txtLivorM.MaxLength = 1
        Me.txtLivorM.Name = "txtLivorM"
        Me.txtLivorM.ReadOnly = True
        Me.txtLivorM.Size = New System.Drawing.Size(48, 26)
        Me.txtLivorM.TabIndex = 13
        Me.txtLivorM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLivorD
        '
        Me.txtLivorD.Enabled = False
        Me.txtLivorD.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLivorD.Location = New System.Drawing.Point(4, 264)
        Me.txtLivorD.MaxLength = 1
        Me.txtLivorD.Name = "txtLivorD"
        Me.txtLivorD.ReadOnly = True
        Me.txtLivorD.Size = New System.Drawing.Size(48, 26)
        Me.txtLivorD.TabIndex = 12
        Me.txtLivorD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLivorB
        '
        Me.txtLivorB.Enabled = False
        Me.txtLivorB.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLivorB.Location = New System.Drawing.Point(4, 238)
        Me.txtLivorB.MaxLength = 1
        Me.txtLivorB.Name = "txtLivorB"
        Me.txtLivorB.ReadOnly = True
        Me.txtLivorB.Size = New System.Drawing.Size(48, 26)
        Me.txtLivorB.TabIndex = 11
        Me.txtLivorB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRigorM
        '
        Me.txtRigorM.Enabled = False
        Me.txtRigorM.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRigorM.Location = New System.Drawing.Point(4, 206)
        Me.txtRigorM.MaxLength = 1
        Me.txtRigorM.Name = "txtRigorM"
        Me.txtRigorM.ReadOnly = True
        Me.txtRigorM.Size = New System.Drawing.Size(48, 26)
        Me.txtRigorM.TabIndex = 10
        Me.txtRigorM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRigorB
        '
        Me.txtRigorB.Enabled = False
        Me.txtRigorB.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRigorB.Location = New System.Drawing.Point(4, 180)
        Me.txtRigorB.MaxLength = 1
        Me.txtRigorB.Name = "txtRigorB"
        Me.txtRigorB.ReadOnly = True
        Me.txtRigorB.Size = New System.Drawing.Size(48, 26)
        Me.txtRigorB.TabIndex = 9
        Me.txtRigorB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFaktor57
        '
        Me.txtFaktor57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFaktor57.Enabled = False
        Me.txtFaktor57.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFaktor57.Location = New System.Drawing.Point(305, 147)
        Me.txtFaktor57.Name = "txtFaktor57"
        Me.txtFaktor57.ReadOnly = True
        Me.txtFaktor57.Size = New System.Drawing.Size(48, 26)
        Me.txtFaktor57.TabIndex = 61
        Me.txtFaktor57.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFaktor46
        '
        Me.txtFaktor46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFaktor46.Enabled = False
        Me.txtFaktor46.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFaktor46.Location = New System.Drawing.Point(58, 147)
        Me.txtFaktor46.Name = "txtFaktor46"
        Me.txtFaktor46.ReadOnly = True
        Me.txtFaktor46.Size = New System.Drawing.Size(48, 26)
        Me.txtFaktor46.TabIndex = 60
        Me.txtFaktor46.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGewicht
        '
        Me.lblGewicht.AutoSize = True
        Me.lblGewicht.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblGewicht.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGewicht.Location = New System.Drawing.Point(57, 124)
        Me.lblGewicht.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblGewicht.MinimumSize = New System.Drawing.Size(296, 26)
        Me.lblGewicht.Name = "lblGewicht"
        Me.lblGewicht.Size = New System.Drawing.Size(296, 26)
        Me.lblGewicht.TabIndex = 65
        Me.lblGewicht.Text = "kg - Body weight"
        '
        'lblFaktor
        '
        Me.lblFaktor.AutoSize = True
        Me.lblFaktor.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblFaktor.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFaktor.Location = New System.Drawing.Point(107, 147)
        Me.lblFaktor.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblFaktor.MinimumSize = New System.Drawing.Size(202, 26)
        Me.lblFaktor.Name = "lblFaktor"
        Me.lblFaktor.Size = New System.Drawing.Size(202, 26)
        Me.lblFaktor.TabIndex = 66
        Me.lblFaktor.Text = "Corrective factor"
        Me.lblFaktor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTumg
        '
        Me.lblTumg.AutoSize = True
        Me.lblTumg.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblTumg.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTumg.Location = New System.Drawing.Point(57, 98)
        Me.lblTumg.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblTumg.MinimumSize = New System.Drawing.Size(296, 26)
        Me.lblTumg.Name = "lblTumg"
        Me.lblTumg.Size = New System.Drawing.Size(296, 26)
        Me.lblTumg.TabIndex = 64
        Me.lblTumg.Text = "°C - Ambient temperature"
        '
        'lblTrek
        '
        Me.lblTrek.AutoSize = True
        Me.lblTrek.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblTrek.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrek.Location = New System.Drawing.Point(58, 69)
        Me.lblTrek.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblTrek.MinimumSize = New System.Drawing.Size(349, 26)
        Me.lblTrek.Name = "lblTrek"
        Me.lblTrek.Size = New System.Drawing.Size(349, 26)
        Me.lblTrek.TabIndex = 63
        Me.lblTrek.Text = "°C - Rectal temperature"
        '
        'lblAtemp
        '
        Me.lblAtemp.AutoSize = True
        Me.lblAtemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAtemp.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAtemp.Location = New System.Drawing.Point(58, 43)
        Me.lblAtemp.MaximumSize = New System.Drawing.Size(0, 22)
        Me.lblAtemp.MinimumSize = New System.Drawing.Size(349, 26)
        Me.lblAtemp.Name = "lblAtemp"
        Me.lblAtemp.Size = New System.Drawing.Size(349, 26)
        Me.lblAtemp.TabIndex = 62
        Me.lblAtemp.Text = "°C - Starting temperature"
        '
        'txtFaktor2
        '
        Me.txtFaktor2.Enabled = False
        Me.txtFaktor2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFaktor2.Location = New System.Drawing.Point(359, 147)
        Me.txtFaktor2.MaxLength = 4
        Me.txtFaktor2.Name = "txtFaktor2"
        Me.txtFaktor2.ReadOnly = True
        Me.txtFaktor2.Size = New System.Drawing.Size(48, 26)
        Me.txtFaktor2.TabIndex = 8
        Me.txtFaktor2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGewicht2
        '
        Me.txtGewicht2.Enabled = False
        Me.txtGewicht2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGewicht2.Location = New System.Drawing.Point(359, 121)
        Me.txtGewicht2.MaxLength = 6
        Me.txtGewicht2.Name = "txtGewicht2"
        Me.txtGewicht2.ReadOnly = True
        Me.txtGewicht2.Size = New System.Drawing.Size(48, 26)
        Me.txtGewicht2.TabIndex = 6
        Me.txtGewicht2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTumg2
        '
        Me.txtTumg2.Enabled = False
        Me.txtTumg2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTumg2.Location = New System.Drawing.Point(359, 95)
        Me.txtTumg2.MaxLength = 5
        Me.txtTumg2.Name = "txtTumg2"
        Me.txtTumg2.ReadOnly = True
        Me.txtTumg2.Size = New System.Drawing.Size(48, 26)
        Me.txtTumg2.TabIndex = 4
        Me.txtTumg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFaktor1
        '
        Me.txtFaktor1.Enabled = False
        Me.txtFaktor1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFaktor1.Location = New System.Drawing.Point(4, 147)
        Me.txtFaktor1.MaxLength = 4
        Me.txtFaktor1.Name = "txtFaktor1"
        Me.txtFaktor1.ReadOnly = True
        Me.txtFaktor1.Size = New System.Drawing.Size(48, 26)
        Me.txtFaktor1.TabIndex = 7
        Me.txtFaktor1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGewicht1
        '
        Me.txtGewicht1.Enabled = False
        Me.txtGewicht1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGewicht1.Location = New System.Drawing.Point(4, 121)
        Me.txtGewicht1.MaxLength = 6
        Me.txtGewicht1.Name = "txtGewicht1"
        Me.txtGewicht1.ReadOnly = True
        Me.txtGewicht1.Size = New System.Drawing.Size(48, 26)
        Me.txtGewicht1.TabIndex = 5
        Me.txtGewicht1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTumg1
        '
        Me.txtTumg1.Enabled = False
        Me.txtTumg1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTumg1.Location = New System.Drawing.Point(4, 95)
        Me.txtTumg1.MaxLength = 5
        Me.txtTumg1.Name = "txtTumg1"
        Me.txtTumg1.ReadOnly = True
        Me.txtTumg1.Size = New System.Drawing.Size(48, 26)
        Me.txtTumg1.TabIndex = 3
        Me.txtTumg1.Tag = ""
        Me.txtTumg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTrek
        '
        Me.txtTrek.Enabled = False
        Me.txtTrek.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTrek.Location = New System.Drawing.Point(4, 69)
        Me.txtTrek.MaxLength = 5
        Me.txtTrek.Name = "txtTrek"
        Me.txtTrek.ReadOnly = True
        Me.txtTrek.Size = New System.Drawing.Size(48, 26)
        Me.txtTrek.TabIndex = 2
        Me.txtTrek.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAtemp
        '
        Me.txtAtemp.Enabled = False
        Me.txtAtemp.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAtemp.Location = New System.Drawing.Point(4, 43)
        Me.txtAtemp.MaxLength = 5
        Me.txtAtemp.Name = "txtAtemp"
        Me.txtAtemp.ReadOnly = True
        Me.txtAtemp.Size = New System.Drawing.Size(48, 26)
        Me.txtAtemp.TabIndex = 1
        Me.txtAtemp.Text = "37.2"
        Me.txtAtemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'shpSichern
        '
        Me.shpSichern.BackColor = System.Drawing.Color.Maroon
        Me.shpSichern.Controls.Add(Me.comSichern)
        Me.shpSichern.Location = New System.Drawing.Point(111, 0)
        Me.shpSichern.Name = "shpSichern"
        Me.shpSichern.Size = New System.Drawing.Size(185, 42)
        Me.shpSichern.TabIndex = 0
        Me.shpSichern.TabStop = False
        '
        'comSichern
        '
        Me.comSichern.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.comSichern.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comSichern.Location = New System.Drawing.Point(0, 16)
        Me.comSichern.Name = "comSichern"
        Me.comSichern.Size = New System.Drawing.Size(186, 26)
        Me.comSichern.TabIndex = 30
        Me.comSichern.Text = "directed"
        Me.comSichern.UseVisualStyleBackColor = False
        '
        'grbFall
        '
        Me.grbFall.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grbFall.Controls.Add(Me.grbZeit)
        Me.grbFall.Controls.Add(Me.grbName)
        Me.grbFall.Location = New System.Drawing.Point(6, 10)
        Me.grbFall.Name = "grbFall"
        Me.grbFall.Size = New System.Drawing.Size(419, 200)
        Me.grbFall.TabIndex = 89
        Me.grbFall.TabStop = False
        '
        'grbZeit
        '
        Me.grbZeit.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.grbZeit.Controls.Add(Me.comDatum)
        Me.grbZeit.Controls.Add(Me.comZeit)
        Me.grbZeit.Controls.Add(Me.grbTime)
        Me.grbZeit.Controls.Add(Me.grbDate)
        Me.grbZeit.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbZeit.Location = New System.Drawing.Point(6, 78)
        Me.grbZeit.Name = "grbZeit"
        Me.grbZeit.Size = New System.Drawing.Size(404, 122)
        Me.grbZeit.TabIndex = 1
        Me.grbZeit.TabStop = False
        Me.grbZeit.Text = "Date/Time of Examination"
        '
        'comDatum
        '
        Me.comDatum.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.comDatum.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.comDatum.Location = New System.Drawing.Point(269, 31)
        Me.comDatum.Name = "comDatum"
        Me.comDatum.Size = New System.Drawing.Size(87, 29)
        Me.comDatum.TabIndex = 28
        Me.comDatum.Text = "current"
        Me.comDatum.UseVisualStyleBackColor = False
        '
        'comZeit
        '
        Me.comZeit.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.comZeit.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.comZeit.Location = New System.Drawing.Point(269, 88)
        Me.comZeit.Name = "comZeit"
        Me.comZeit.Size = New System.Drawing.Size(87, 28)
        Me.comZeit.TabIndex = 29
        Me.comZeit.Text = "current"
        Me.comZeit.UseVisualStyleBackColor = False
        '
        'grbTime
        '
        Me.grbTime.Controls.Add(Me.lblZeit)
        Me.grbTime.Location = New System.Drawing.Point(22, 71)
        Me.grbTime.Name = "grbTime"
        Me.grbTime.Size = New System.Drawing.Size(200, 45)
        Me.grbTime.TabIndex = 0
        Me.grbTime.TabStop = False
        Me.grbTime.Text = "Time"
        '
        'lblZeit
        '
        Me.lblZeit.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZeit.Location = New System.Drawing.Point(0, 17)
        Me.lblZeit.MaxLength = 8
        Me.lblZeit.Name = "lblZeit"
        Me.lblZeit.ReadOnly = True
        Me.lblZeit.Size = New System.Drawing.Size(200, 29)
        Me.lblZeit.TabIndex = 27
        Me.lblZeit.Text = "Hr:Mi:Se"
        Me.lblZeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grbDate
        '
        Me.grbDate.Controls.Add(Me.lblDatum)
        Me.grbDate.Location = New System.Drawing.Point(22, 16)
        Me.grbDate.Name = "grbDate"
        Me.grbDate.Size = New System.Drawing.Size(200, 49)
        Me.grbDate.TabIndex = 0
        Me.grbDate.TabStop = False
        Me.grbDate.Text = "Date"
        '
        'lblDatum
        '
        Me.lblDatum.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatum.Location = New System.Drawing.Point(0, 15)
        Me.lblDatum.MaxLength = 10
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.ReadOnly = True
        Me.lblDatum.Size = New System.Drawing.Size(200, 29)
        Me.lblDatum.TabIndex = 26
        Me.lblDatum.Text = "dd.mm.Year"
        Me.lblDatum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grbName
        '
        Me.grbName.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.grbName.Controls.Add(Me.lblFall)
        Me.grbName.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbName.Location = New System.Drawing.Point(6, 16)
        Me.grbName.Name = "grbName"
        Me.grbName.Size = New System.Drawing.Size(404, 55)
        Me.grbName.TabIndex = 0
        Me.grbName.TabStop = False
        Me.grbName.Text = "Designation of case"
        '
        'lblFall
        '
        Me.lblFall.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFall.Location = New System.Drawing.Point(3, 18)
        Me.lblFall.MaxLength = 37
        Me.lblFall.Name = "lblFall"
        Me.lblFall.ReadOnly = True
        Me.lblFall.Size = New System.Drawing.Size(395, 29)
        Me.lblFall.TabIndex = 25
        '
        'grbErgebnis
        '
        Me.grbErgebnis.BackColor = System.Drawing.Color.Blue
        Me.grbErgebnis.Controls.Add(Me.Button1)
        Me.grbErgebnis.Controls.Add(Me.Achtung)
        Me.grbErgebnis.Controls.Add(Me.frmAnalog)
        Me.grbErgebnis.Controls.Add(Me.frmDezimal)
        Me.grbErgebnis.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbErgebnis.ForeColor = System.Drawing.Color.White
        Me.grbErgebnis.Location = New System.Drawing.Point(443, 708)
        Me.grbErgebnis.Margin = New System.Windows.Forms.Padding(12)
        Me.grbErgebnis.Name = "grbErgebnis"
        Me.grbErgebnis.Size = New System.Drawing.Size(586, 171)
        Me.grbErgebnis.TabIndex = 92
        Me.grbErgebnis.TabStop = False
        Me.grbErgebnis.Text = "Period of time"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(462, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 65)
        Me.Button1.TabIndex = 99
        Me.Button1.Text = "display timeframe"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Achtung
        '
        Me.Achtung.BackColor = System.Drawing.Color.DarkRed
        Me.Achtung.ForeColor = System.Drawing.SystemColors.Info
        Me.Achtung.Location = New System.Drawing.Point(31, 40)
        Me.Achtung.Name = "Achtung"
        Me.Achtung.Size = New System.Drawing.Size(231, 29)
        Me.Achtung.TabIndex = 95
        Me.Achtung.Text = "lower limit > upper limit"
        Me.Achtung.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Achtung.Visible = False
        '
        'frmAnalog
        '
        Me.frmAnalog.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.frmAnalog.Controls.Add(Me.AnalogTxt)
        Me.frmAnalog.Font = New System.Drawing.Font("Arial Narrow", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmAnalog.ForeColor = System.Drawing.Color.Black
        Me.frmAnalog.Location = New System.Drawing.Point(31, 91)
        Me.frmAnalog.Name = "frmAnalog"
        Me.frmAnalog.Size = New System.Drawing.Size(515, 74)
        Me.frmAnalog.TabIndex = 96
        Me.frmAnalog.TabStop = False
        Me.frmAnalog.Text = "Date, Time"
        '
        'AnalogTxt
        '
        Me.AnalogTxt.BackColor = System.Drawing.Color.White
        Me.AnalogTxt.Enabled = False
        Me.AnalogTxt.Font = New System.Drawing.Font("Arial Black", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnalogTxt.ForeColor = System.Drawing.Color.Black
        Me.AnalogTxt.Location = New System.Drawing.Point(22, 25)
        Me.AnalogTxt.Name = "AnalogTxt"
        Me.AnalogTxt.ReadOnly = True
        Me.AnalogTxt.Size = New System.Drawing.Size(473, 26)
        Me.AnalogTxt.TabIndex = 97
        Me.AnalogTxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmDezimal
        '
        Me.frmDezimal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.frmDezimal.Controls.Add(Me.DezText)
        Me.frmDezimal.Font = New System.Drawing.Font("Arial Narrow", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmDezimal.ForeColor = System.Drawing.Color.Black
        Me.frmDezimal.Location = New System.Drawing.Point(186, 19)
        Me.frmDezimal.Name = "frmDezimal"
        Me.frmDezimal.Size = New System.Drawing.Size(219, 64)
        Me.frmDezimal.TabIndex = 93
        Me.frmDezimal.TabStop = False
        Me.frmDezimal.Text = "Result decimal: hours post mortem"
        '
        'DezText
        '
        Me.DezText.BackColor = System.Drawing.Color.White
        Me.DezText.Enabled = False
        Me.DezText.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DezText.ForeColor = System.Drawing.Color.Black
        Me.DezText.Location = New System.Drawing.Point(82, 21)
        Me.DezText.Name = "DezText"
        Me.DezText.ReadOnly = True
        Me.DezText.Size = New System.Drawing.Size(131, 29)
        Me.DezText.TabIndex = 94
        Me.DezText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grbButton
        '
        Me.grbButton.Controls.Add(Me.comNeutest)
        Me.grbButton.Controls.Add(Me.comRestar)
        Me.grbButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbButton.Location = New System.Drawing.Point(1108, 708)
        Me.grbButton.Name = "grbButton"
        Me.grbButton.Size = New System.Drawing.Size(200, 170)
        Me.grbButton.TabIndex = 98
        Me.grbButton.TabStop = False
        '
        'comNeutest
        '
        Me.comNeutest.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.comNeutest.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comNeutest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.comNeutest.Location = New System.Drawing.Point(21, 100)
        Me.comNeutest.Name = "comNeutest"
        Me.comNeutest.Size = New System.Drawing.Size(158, 48)
        Me.comNeutest.TabIndex = 31
        Me.comNeutest.Text = "ReTest"
        Me.comNeutest.UseVisualStyleBackColor = False
        '
        'comRestar
        '
        Me.comRestar.BackColor = System.Drawing.Color.Red
        Me.comRestar.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comRestar.Location = New System.Drawing.Point(21, 19)
        Me.comRestar.Name = "comRestar"
        Me.comRestar.Size = New System.Drawing.Size(158, 48)
        Me.comRestar.TabIndex = 32
        Me.comRestar.Text = "ReStart"
        Me.comRestar.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem, Me.NotesToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1314, 24)
        Me.MenuStrip1.TabIndex = 34
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadToolStripMenuItem, Me.SavesAsToolStripMenuItem, Me.PrintFileToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LoadToolStripMenuItem
        '
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        Me.LoadToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.LoadToolStripMenuItem.Text = "Load"
        '
        'SavesAsToolStripMenuItem
        '
        Me.SavesAsToolStripMenuItem.Name = "SavesAsToolStripMenuItem"
        Me.SavesAsToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.SavesAsToolStripMenuItem.Text = "Save"
        '
        'PrintFileToolStripMenuItem
        '
        Me.PrintFileToolStripMenuItem.Name = "PrintFileToolStripMenuItem"
        Me.PrintFileToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.PrintFileToolStripMenuItem.Text = "Print File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'NotesToolStripMenuItem
        '
        Me.NotesToolStripMenuItem.Name = "NotesToolStripMenuItem"
        Me.NotesToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.NotesToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.NotesToolStripMenuItem.Text = "Notes"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'shpGefuehrt
        '
        Me.shpGefuehrt.BackColor = System.Drawing.Color.LightGreen
        Me.shpGefuehrt.Controls.Add(Me.frmDialogbox)
        Me.shpGefuehrt.Location = New System.Drawing.Point(435, 27)
        Me.shpGefuehrt.Name = "shpGefuehrt"
        Me.shpGefuehrt.Size = New System.Drawing.Size(879, 678)
        Me.shpGefuehrt.TabIndex = 87
        Me.shpGefuehrt.TabStop = False
        '
        'ToolTip1
        '
        Me.ToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "D:\Fest\Visual Studio\DeathTime\Visual Studio\DeathTime\deathtime_help.chm"
        '
        'BrasaVex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(1314, 887)
        Me.Controls.Add(Me.shpGefuehrt)
        Me.Controls.Add(Me.grbButton)
        Me.Controls.Add(Me.grbErgebnis)
        Me.Controls.Add(Me.shpSelbst)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "BrasaVex"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "BrasaVex deathtime 3.0"
        Me.frmDialogbox.ResumeLayout(False)
        Me.frmDialogbox.PerformLayout()
        Me.grbEingaben.ResumeLayout(False)
        Me.grbEingaben.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.shpSelbst.ResumeLayout(False)
        Me.grbKriterien.ResumeLayout(False)
        Me.grbKriterien.PerformLayout()
        CType(Me.PictureBoxlivuU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRigrU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLivvU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxImwU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxZsaU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxAceU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTropU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxAtroU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxElekmU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxElekaU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLivkU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLivmU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLivdU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLivbU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRigmU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRigbU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRecU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLivuO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRigrO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLivvO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxImwO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxZsaO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxAceO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTropO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxAtroO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxElekmO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxElekaO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLivkO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLivmO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLivdO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLivbO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRigmO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRecO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRigbO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.shpSichern.ResumeLayout(False)
        Me.grbFall.ResumeLayout(False)
        Me.grbZeit.ResumeLayout(False)
        Me.grbTime.ResumeLayout(False)
        Me.grbTime.PerformLayout()
        Me.grbDate.ResumeLayout(False)
        Me.grbDate.PerformLayout()
        Me.grbName.ResumeLayout(False)
        Me.grbName.PerformLayout()
        Me.grbErgebnis.ResumeLayout(False)
        Me.grbErgebnis.PerformLayout()
        Me.frmAnalog.ResumeLayout(False)
        Me.frmAnalog.PerformLayout()
        Me.frmDezimal.ResumeLayout(False)
        Me.frmDezimal.PerformLayout()
        Me.grbButton.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.shpGefuehrt.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
