Partial Class FrmKundenverwaltung
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmKundenverwaltung))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabConKundenstamm = New System.Windows.Forms.TabControl()
        Me.TPKundenstamm = New System.Windows.Forms.TabPage()
        Me.LblKontaktieren = New System.Windows.Forms.Label()
        Me.TxtKontaktWoche = New System.Windows.Forms.TextBox()
        Me.LblKWKontaktieren = New System.Windows.Forms.Label()
        Me.TabAlphabet = New System.Windows.Forms.TabControl()
        Me.TP_A = New System.Windows.Forms.TabPage()
        Me.TP_B = New System.Windows.Forms.TabPage()
        Me.TP_C = New System.Windows.Forms.TabPage()
        Me.TP_D = New System.Windows.Forms.TabPage()
        Me.TP_E = New System.Windows.Forms.TabPage()
        Me.TB_F = New System.Windows.Forms.TabPage()
        Me.TB_G = New System.Windows.Forms.TabPage()
        Me.TB_H = New System.Windows.Forms.TabPage()
        Me.TB_I = New System.Windows.Forms.TabPage()
        Me.TB_J = New System.Windows.Forms.TabPage()
        Me.TB_K = New System.Windows.Forms.TabPage()
        Me.TB_L = New System.Windows.Forms.TabPage()
        Me.TB_M = New System.Windows.Forms.TabPage()
        Me.TB_N = New System.Windows.Forms.TabPage()
        Me.TB_O = New System.Windows.Forms.TabPage()
        Me.TB_P = New System.Windows.Forms.TabPage()
        Me.TB_Q = New System.Windows.Forms.TabPage()
        Me.TB_R = New System.Windows.Forms.TabPage()
        Me.TB_S = New System.Windows.Forms.TabPage()
        Me.TB_T = New System.Windows.Forms.TabPage()
        Me.TB_U = New System.Windows.Forms.TabPage()
        Me.TB_V = New System.Windows.Forms.TabPage()
        Me.TB_W = New System.Windows.Forms.TabPage()
        Me.TB_X = New System.Windows.Forms.TabPage()
        Me.TB_Y = New System.Windows.Forms.TabPage()
        Me.TB_Z = New System.Windows.Forms.TabPage()
        Me.TB_1 = New System.Windows.Forms.TabPage()
        Me.TB_2 = New System.Windows.Forms.TabPage()
        Me.TB_3 = New System.Windows.Forms.TabPage()
        Me.TB_4 = New System.Windows.Forms.TabPage()
        Me.TB_5 = New System.Windows.Forms.TabPage()
        Me.TB_6 = New System.Windows.Forms.TabPage()
        Me.TB_7 = New System.Windows.Forms.TabPage()
        Me.TB_8 = New System.Windows.Forms.TabPage()
        Me.TB_9 = New System.Windows.Forms.TabPage()
        Me.TB_0 = New System.Windows.Forms.TabPage()
        Me.TB_Joker = New System.Windows.Forms.TabPage()
        Me.TxtBranche = New System.Windows.Forms.TextBox()
        Me.TxtLand = New System.Windows.Forms.TextBox()
        Me.LblLand = New System.Windows.Forms.Label()
        Me.PnlAnsprechpartner = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabAnsprechpartner = New System.Windows.Forms.TabPage()
        Me.DGVAnsprechpartner = New System.Windows.Forms.DataGridView()
        Me.PnlZusatztextAnsprechpartner = New System.Windows.Forms.Panel()
        Me.LblBemerkung = New System.Windows.Forms.Label()
        Me.TxtAnsBemerkung = New System.Windows.Forms.TextBox()
        Me.TxtAnsEMail = New System.Windows.Forms.TextBox()
        Me.LblAnsTelefax = New System.Windows.Forms.Label()
        Me.TxtAnsTelefax = New System.Windows.Forms.TextBox()
        Me.TxtAnsTelefon = New System.Windows.Forms.TextBox()
        Me.LblAnsEMail = New System.Windows.Forms.Label()
        Me.LblAnsTelefon = New System.Windows.Forms.Label()
        Me.BNAnsprechpartner = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.CmbAnspBriefanrede = New System.Windows.Forms.ComboBox()
        Me.LblAnspBriefanrede = New System.Windows.Forms.Label()
        Me.TxtAnspVerantwortlich = New System.Windows.Forms.TextBox()
        Me.LblAnspVerantwortlich = New System.Windows.Forms.Label()
        Me.LblAnspAnrede = New System.Windows.Forms.Label()
        Me.CmbAnspAnrede = New System.Windows.Forms.ComboBox()
        Me.TxtAnspName = New System.Windows.Forms.TextBox()
        Me.TxtAnspAbteilung = New System.Windows.Forms.TextBox()
        Me.TxtAnspVorname = New System.Windows.Forms.TextBox()
        Me.LblAnspAbteilung = New System.Windows.Forms.Label()
        Me.LblAnspName = New System.Windows.Forms.Label()
        Me.LblAnspVorname = New System.Windows.Forms.Label()
        Me.PnlZusatzAnsprechpartner = New System.Windows.Forms.Panel()
        Me.TxtAnsId = New System.Windows.Forms.TextBox()
        Me.LblAnsId = New System.Windows.Forms.Label()
        Me.TxtAnspKundennummer = New System.Windows.Forms.TextBox()
        Me.LblAnsKdId = New System.Windows.Forms.Label()
        Me.LblAnspLetzterKontakt = New System.Windows.Forms.Label()
        Me.TxtAnsKdId = New System.Windows.Forms.TextBox()
        Me.LblAnspKundennummer = New System.Windows.Forms.Label()
        Me.TxtAnspLetzterKontakt = New System.Windows.Forms.TextBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.TabKundeninfo = New System.Windows.Forms.TabPage()
        Me.TxtKategorie = New System.Windows.Forms.TextBox()
        Me.LblKategorie = New System.Windows.Forms.Label()
        Me.BNKundeninfo = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TStripSichernKdInfo = New System.Windows.Forms.ToolStripButton()
        Me.TStrpZoomKdInfo = New System.Windows.Forms.ToolStripButton()
        Me.TStrpNeueGruppe = New System.Windows.Forms.ToolStripButton()
        Me.TStrpNeueKategorie = New System.Windows.Forms.ToolStripButton()
        Me.TxtKundeninfo = New System.Windows.Forms.TextBox()
        Me.DGVKundeninfo = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtKdinfo_KDID = New System.Windows.Forms.TextBox()
        Me.TxtInternet = New System.Windows.Forms.TextBox()
        Me.LblBranche = New System.Windows.Forms.Label()
        Me.LblInternet = New System.Windows.Forms.Label()
        Me.TxtEMail = New System.Windows.Forms.TextBox()
        Me.LblMail = New System.Windows.Forms.Label()
        Me.TxtFax = New System.Windows.Forms.TextBox()
        Me.LblTelefax = New System.Windows.Forms.Label()
        Me.TxtTelefon = New System.Windows.Forms.TextBox()
        Me.LblTelefon = New System.Windows.Forms.Label()
        Me.TxtMatchcode = New System.Windows.Forms.TextBox()
        Me.LblMatchcode = New System.Windows.Forms.Label()
        Me.TxtZusatz2 = New System.Windows.Forms.TextBox()
        Me.LblZusatz2 = New System.Windows.Forms.Label()
        Me.TxtZusatz1 = New System.Windows.Forms.TextBox()
        Me.LblZusatz1 = New System.Windows.Forms.Label()
        Me.TxtOrt = New System.Windows.Forms.TextBox()
        Me.TxtKDID = New System.Windows.Forms.TextBox()
        Me.LblKdId = New System.Windows.Forms.Label()
        Me.PnlKundenStamm = New System.Windows.Forms.Panel()
        Me.CmdAusgabe = New System.Windows.Forms.Button()
        Me.CmdProduktsuche = New System.Windows.Forms.Button()
        Me.CmdAngebote = New System.Windows.Forms.Button()
        Me.CmdVerfolgKopf = New System.Windows.Forms.Button()
        Me.LblDatensatzNr = New System.Windows.Forms.Label()
        Me.cmdMoveLast = New System.Windows.Forms.Button()
        Me.cmdMoveNext = New System.Windows.Forms.Button()
        Me.cmdMovePrevious = New System.Windows.Forms.Button()
        Me.cmdMoveFirst = New System.Windows.Forms.Button()
        Me.CmdSichern = New System.Windows.Forms.Button()
        Me.CmdNew = New System.Windows.Forms.Button()
        Me.CmdEnde = New System.Windows.Forms.Button()
        Me.CmdAnsprechpartner = New System.Windows.Forms.Button()
        Me.TxtKundennummer = New System.Windows.Forms.TextBox()
        Me.LblKundenNr = New System.Windows.Forms.Label()
        Me.TxtStrasse = New System.Windows.Forms.TextBox()
        Me.TxtPlz = New System.Windows.Forms.TextBox()
        Me.TxtFirma = New System.Windows.Forms.TextBox()
        Me.LblPlz_Ort = New System.Windows.Forms.Label()
        Me.LblStrasse = New System.Windows.Forms.Label()
        Me.LblFirma = New System.Windows.Forms.Label()
        Me.CmdInternet = New System.Windows.Forms.Button()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.TSucheKunden = New System.Windows.Forms.TabPage()
        Me.LblOperator = New System.Windows.Forms.Label()
        Me.PnlKdOhneVorgaenge = New System.Windows.Forms.Panel()
        Me.DGVKdOhneVorgaenge = New System.Windows.Forms.DataGridView()
        Me.RbNurNachAdressenSuchen = New System.Windows.Forms.RadioButton()
        Me.RbAdrOhneVorgang = New System.Windows.Forms.RadioButton()
        Me.RbKdMitAuf = New System.Windows.Forms.RadioButton()
        Me.RbKdMitAng = New System.Windows.Forms.RadioButton()
        Me.RbKdMitAngUndAuf = New System.Windows.Forms.RadioButton()
        Me.PnlKdMitVorgaenge = New System.Windows.Forms.Panel()
        Me.DGVMitVorgaengen = New System.Windows.Forms.DataGridView()
        Me.LblFeldTyp = New System.Windows.Forms.Label()
        Me.LblLogik = New System.Windows.Forms.Label()
        Me.TxtSuSuchbegriff2 = New System.Windows.Forms.TextBox()
        Me.CmbOperator2 = New System.Windows.Forms.ComboBox()
        Me.CmbSuKunde2 = New System.Windows.Forms.ComboBox()
        Me.CmbLogisch1 = New System.Windows.Forms.ComboBox()
        Me.CmbOperator1 = New System.Windows.Forms.ComboBox()
        Me.CmbSuKunde1 = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdStarteSuche = New System.Windows.Forms.Button()
        Me.LblAnzGefundenerDaten = New System.Windows.Forms.Label()
        Me.CmdAenderungenSpeichern = New System.Windows.Forms.Button()
        Me.CmdLoescheDatensaetze = New System.Windows.Forms.Button()
        Me.CmdZurueckKundenStamm = New System.Windows.Forms.Button()
        Me.LblSuchbegriff1 = New System.Windows.Forms.Label()
        Me.TxtSuSuchbegriff1 = New System.Windows.Forms.TextBox()
        Me.LblSucheNach1 = New System.Windows.Forms.Label()
        Me.CmbHiddenSuKunde2 = New System.Windows.Forms.ComboBox()
        Me.CmbHiddenSuKunde1 = New System.Windows.Forms.ComboBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EndeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpracheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeutschToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglischToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportDatenbankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OFDlg_MDB = New System.Windows.Forms.OpenFileDialog()
        Me.TabConKundenstamm.SuspendLayout()
        Me.TPKundenstamm.SuspendLayout()
        Me.TabAlphabet.SuspendLayout()
        Me.PnlAnsprechpartner.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabAnsprechpartner.SuspendLayout()
        CType(Me.DGVAnsprechpartner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlZusatztextAnsprechpartner.SuspendLayout()
        CType(Me.BNAnsprechpartner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BNAnsprechpartner.SuspendLayout()
        Me.PnlZusatzAnsprechpartner.SuspendLayout()
        Me.TabKundeninfo.SuspendLayout()
        CType(Me.BNKundeninfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BNKundeninfo.SuspendLayout()
        CType(Me.DGVKundeninfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlKundenStamm.SuspendLayout()
        Me.TSucheKunden.SuspendLayout()
        Me.PnlKdOhneVorgaenge.SuspendLayout()
        CType(Me.DGVKdOhneVorgaenge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlKdMitVorgaenge.SuspendLayout()
        CType(Me.DGVMitVorgaengen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabConKundenstamm
        '
        Me.TabConKundenstamm.Controls.Add(Me.TPKundenstamm)
        Me.TabConKundenstamm.Controls.Add(Me.TSucheKunden)
        Me.TabConKundenstamm.Location = New System.Drawing.Point(12, 27)
        Me.TabConKundenstamm.Name = "TabConKundenstamm"
        Me.TabConKundenstamm.SelectedIndex = 0
        Me.TabConKundenstamm.Size = New System.Drawing.Size(980, 667)
        Me.TabConKundenstamm.TabIndex = 78
        '
        'TPKundenstamm
        '
        Me.TPKundenstamm.BackColor = System.Drawing.Color.White
        Me.TPKundenstamm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TPKundenstamm.Controls.Add(Me.LblKontaktieren)
        Me.TPKundenstamm.Controls.Add(Me.TxtKontaktWoche)
        Me.TPKundenstamm.Controls.Add(Me.LblKWKontaktieren)
        Me.TPKundenstamm.Controls.Add(Me.TabAlphabet)
        Me.TPKundenstamm.Controls.Add(Me.TxtBranche)
        Me.TPKundenstamm.Controls.Add(Me.TxtLand)
        Me.TPKundenstamm.Controls.Add(Me.LblLand)
        Me.TPKundenstamm.Controls.Add(Me.PnlAnsprechpartner)
        Me.TPKundenstamm.Controls.Add(Me.TxtInternet)
        Me.TPKundenstamm.Controls.Add(Me.LblBranche)
        Me.TPKundenstamm.Controls.Add(Me.LblInternet)
        Me.TPKundenstamm.Controls.Add(Me.TxtEMail)
        Me.TPKundenstamm.Controls.Add(Me.LblMail)
        Me.TPKundenstamm.Controls.Add(Me.TxtFax)
        Me.TPKundenstamm.Controls.Add(Me.LblTelefax)
        Me.TPKundenstamm.Controls.Add(Me.TxtTelefon)
        Me.TPKundenstamm.Controls.Add(Me.LblTelefon)
        Me.TPKundenstamm.Controls.Add(Me.TxtMatchcode)
        Me.TPKundenstamm.Controls.Add(Me.LblMatchcode)
        Me.TPKundenstamm.Controls.Add(Me.TxtZusatz2)
        Me.TPKundenstamm.Controls.Add(Me.LblZusatz2)
        Me.TPKundenstamm.Controls.Add(Me.TxtZusatz1)
        Me.TPKundenstamm.Controls.Add(Me.LblZusatz1)
        Me.TPKundenstamm.Controls.Add(Me.TxtOrt)
        Me.TPKundenstamm.Controls.Add(Me.TxtKDID)
        Me.TPKundenstamm.Controls.Add(Me.LblKdId)
        Me.TPKundenstamm.Controls.Add(Me.PnlKundenStamm)
        Me.TPKundenstamm.Controls.Add(Me.TxtKundennummer)
        Me.TPKundenstamm.Controls.Add(Me.LblKundenNr)
        Me.TPKundenstamm.Controls.Add(Me.TxtStrasse)
        Me.TPKundenstamm.Controls.Add(Me.TxtPlz)
        Me.TPKundenstamm.Controls.Add(Me.TxtFirma)
        Me.TPKundenstamm.Controls.Add(Me.LblPlz_Ort)
        Me.TPKundenstamm.Controls.Add(Me.LblStrasse)
        Me.TPKundenstamm.Controls.Add(Me.LblFirma)
        Me.TPKundenstamm.Controls.Add(Me.CmdInternet)
        Me.TPKundenstamm.Controls.Add(Me.ShapeContainer2)
        Me.TPKundenstamm.Location = New System.Drawing.Point(4, 22)
        Me.TPKundenstamm.Name = "TPKundenstamm"
        Me.TPKundenstamm.Padding = New System.Windows.Forms.Padding(3)
        Me.TPKundenstamm.Size = New System.Drawing.Size(972, 641)
        Me.TPKundenstamm.TabIndex = 0
        Me.TPKundenstamm.Text = "Kundenstamm"
        Me.TPKundenstamm.UseVisualStyleBackColor = True
        '
        'LblKontaktieren
        '
        Me.LblKontaktieren.AutoSize = True
        Me.LblKontaktieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKontaktieren.Location = New System.Drawing.Point(467, 161)
        Me.LblKontaktieren.Name = "LblKontaktieren"
        Me.LblKontaktieren.Size = New System.Drawing.Size(81, 16)
        Me.LblKontaktieren.TabIndex = 112
        Me.LblKontaktieren.Text = "kontaktieren"
        '
        'TxtKontaktWoche
        '
        Me.TxtKontaktWoche.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKontaktWoche.Location = New System.Drawing.Point(899, 161)
        Me.TxtKontaktWoche.Name = "TxtKontaktWoche"
        Me.TxtKontaktWoche.Size = New System.Drawing.Size(44, 22)
        Me.TxtKontaktWoche.TabIndex = 111
        '
        'LblKWKontaktieren
        '
        Me.LblKWKontaktieren.AutoSize = True
        Me.LblKWKontaktieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKWKontaktieren.Location = New System.Drawing.Point(601, 164)
        Me.LblKWKontaktieren.Name = "LblKWKontaktieren"
        Me.LblKWKontaktieren.Size = New System.Drawing.Size(71, 16)
        Me.LblKWKontaktieren.TabIndex = 110
        Me.LblKWKontaktieren.Text = "Bitte in KW"
        '
        'TabAlphabet
        '
        Me.TabAlphabet.Controls.Add(Me.TP_A)
        Me.TabAlphabet.Controls.Add(Me.TP_B)
        Me.TabAlphabet.Controls.Add(Me.TP_C)
        Me.TabAlphabet.Controls.Add(Me.TP_D)
        Me.TabAlphabet.Controls.Add(Me.TP_E)
        Me.TabAlphabet.Controls.Add(Me.TB_F)
        Me.TabAlphabet.Controls.Add(Me.TB_G)
        Me.TabAlphabet.Controls.Add(Me.TB_H)
        Me.TabAlphabet.Controls.Add(Me.TB_I)
        Me.TabAlphabet.Controls.Add(Me.TB_J)
        Me.TabAlphabet.Controls.Add(Me.TB_K)
        Me.TabAlphabet.Controls.Add(Me.TB_L)
        Me.TabAlphabet.Controls.Add(Me.TB_M)
        Me.TabAlphabet.Controls.Add(Me.TB_N)
        Me.TabAlphabet.Controls.Add(Me.TB_O)
        Me.TabAlphabet.Controls.Add(Me.TB_P)
        Me.TabAlphabet.Controls.Add(Me.TB_Q)
        Me.TabAlphabet.Controls.Add(Me.TB_R)
        Me.TabAlphabet.Controls.Add(Me.TB_S)
        Me.TabAlphabet.Controls.Add(Me.TB_T)
        Me.TabAlphabet.Controls.Add(Me.TB_U)
        Me.TabAlphabet.Controls.Add(Me.TB_V)
        Me.TabAlphabet.Controls.Add(Me.TB_W)
        Me.TabAlphabet.Controls.Add(Me.TB_X)
        Me.TabAlphabet.Controls.Add(Me.TB_Y)
        Me.TabAlphabet.Controls.Add(Me.TB_Z)
        Me.TabAlphabet.Controls.Add(Me.TB_1)
        Me.TabAlphabet.Controls.Add(Me.TB_2)
        Me.TabAlphabet.Controls.Add(Me.TB_3)
        Me.TabAlphabet.Controls.Add(Me.TB_4)
        Me.TabAlphabet.Controls.Add(Me.TB_5)
        Me.TabAlphabet.Controls.Add(Me.TB_6)
        Me.TabAlphabet.Controls.Add(Me.TB_7)
        Me.TabAlphabet.Controls.Add(Me.TB_8)
        Me.TabAlphabet.Controls.Add(Me.TB_9)
        Me.TabAlphabet.Controls.Add(Me.TB_0)
        Me.TabAlphabet.Controls.Add(Me.TB_Joker)
        Me.TabAlphabet.Location = New System.Drawing.Point(8, 3)
        Me.TabAlphabet.Name = "TabAlphabet"
        Me.TabAlphabet.Padding = New System.Drawing.Point(0, 3)
        Me.TabAlphabet.SelectedIndex = 0
        Me.TabAlphabet.Size = New System.Drawing.Size(942, 22)
        Me.TabAlphabet.TabIndex = 109
        '
        'TP_A
        '
        Me.TP_A.Location = New System.Drawing.Point(4, 22)
        Me.TP_A.Name = "TP_A"
        Me.TP_A.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_A.Size = New System.Drawing.Size(934, 0)
        Me.TP_A.TabIndex = 0
        Me.TP_A.Text = "A"
        Me.TP_A.UseVisualStyleBackColor = True
        '
        'TP_B
        '
        Me.TP_B.Location = New System.Drawing.Point(4, 22)
        Me.TP_B.Name = "TP_B"
        Me.TP_B.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_B.Size = New System.Drawing.Size(934, 0)
        Me.TP_B.TabIndex = 1
        Me.TP_B.Text = "B"
        Me.TP_B.UseVisualStyleBackColor = True
        '
        'TP_C
        '
        Me.TP_C.Location = New System.Drawing.Point(4, 22)
        Me.TP_C.Name = "TP_C"
        Me.TP_C.Size = New System.Drawing.Size(934, 0)
        Me.TP_C.TabIndex = 2
        Me.TP_C.Text = "C"
        Me.TP_C.UseVisualStyleBackColor = True
        '
        'TP_D
        '
        Me.TP_D.Location = New System.Drawing.Point(4, 22)
        Me.TP_D.Name = "TP_D"
        Me.TP_D.Size = New System.Drawing.Size(934, 0)
        Me.TP_D.TabIndex = 3
        Me.TP_D.Text = "D"
        Me.TP_D.UseVisualStyleBackColor = True
        '
        'TP_E
        '
        Me.TP_E.Location = New System.Drawing.Point(4, 22)
        Me.TP_E.Name = "TP_E"
        Me.TP_E.Size = New System.Drawing.Size(934, 0)
        Me.TP_E.TabIndex = 4
        Me.TP_E.Text = "E"
        Me.TP_E.UseVisualStyleBackColor = True
        '
        'TB_F
        '
        Me.TB_F.Location = New System.Drawing.Point(4, 22)
        Me.TB_F.Name = "TB_F"
        Me.TB_F.Size = New System.Drawing.Size(934, 0)
        Me.TB_F.TabIndex = 5
        Me.TB_F.Text = "F"
        Me.TB_F.UseVisualStyleBackColor = True
        '
        'TB_G
        '
        Me.TB_G.Location = New System.Drawing.Point(4, 22)
        Me.TB_G.Name = "TB_G"
        Me.TB_G.Size = New System.Drawing.Size(934, 0)
        Me.TB_G.TabIndex = 6
        Me.TB_G.Text = "G"
        Me.TB_G.UseVisualStyleBackColor = True
        '
        'TB_H
        '
        Me.TB_H.Location = New System.Drawing.Point(4, 22)
        Me.TB_H.Name = "TB_H"
        Me.TB_H.Size = New System.Drawing.Size(934, 0)
        Me.TB_H.TabIndex = 7
        Me.TB_H.Text = "H"
        Me.TB_H.UseVisualStyleBackColor = True
        '
        'TB_I
        '
        Me.TB_I.Location = New System.Drawing.Point(4, 22)
        Me.TB_I.Name = "TB_I"
        Me.TB_I.Size = New System.Drawing.Size(934, 0)
        Me.TB_I.TabIndex = 8
        Me.TB_I.Text = "I"
        Me.TB_I.UseVisualStyleBackColor = True
        '
        'TB_J
        '
        Me.TB_J.Location = New System.Drawing.Point(4, 22)
        Me.TB_J.Name = "TB_J"
        Me.TB_J.Size = New System.Drawing.Size(934, 0)
        Me.TB_J.TabIndex = 9
        Me.TB_J.Text = "J"
        Me.TB_J.UseVisualStyleBackColor = True
        '
        'TB_K
        '
        Me.TB_K.Location = New System.Drawing.Point(4, 22)
        Me.TB_K.Name = "TB_K"
        Me.TB_K.Size = New System.Drawing.Size(934, 0)
        Me.TB_K.TabIndex = 10
        Me.TB_K.Text = "K"
        Me.TB_K.UseVisualStyleBackColor = True
        '
        'TB_L
        '
        Me.TB_L.Location = New System.Drawing.Point(4, 22)
        Me.TB_L.Name = "TB_L"
        Me.TB_L.Size = New System.Drawing.Size(934, 0)
        Me.TB_L.TabIndex = 11
        Me.TB_L.Text = "L"
        Me.TB_L.UseVisualStyleBackColor = True
        '
        'TB_M
        '
        Me.TB_M.Location = New System.Drawing.Point(4, 22)
        Me.TB_M.Name = "TB_M"
        Me.TB_M.Size = New System.Drawing.Size(934, 0)
        Me.TB_M.TabIndex = 12
        Me.TB_M.Text = "M"
        Me.TB_M.UseVisualStyleBackColor = True
        '
        'TB_N
        '
        Me.TB_N.Location = New System.Drawing.Point(4, 22)
        Me.TB_N.Name = "TB_N"
        Me.TB_N.Size = New System.Drawing.Size(934, 0)
        Me.TB_N.TabIndex = 13
        Me.TB_N.Text = "N"
        Me.TB_N.UseVisualStyleBackColor = True
        '
        'TB_O
        '
        Me.TB_O.Location = New System.Drawing.Point(4, 22)
        Me.TB_O.Name = "TB_O"
        Me.TB_O.Size = New System.Drawing.Size(934, 0)
        Me.TB_O.TabIndex = 14
        Me.TB_O.Text = "O"
        Me.TB_O.UseVisualStyleBackColor = True
        '
        'TB_P
        '
        Me.TB_P.Location = New System.Drawing.Point(4, 22)
        Me.TB_P.Name = "TB_P"
        Me.TB_P.Size = New System.Drawing.Size(934, 0)
        Me.TB_P.TabIndex = 15
        Me.TB_P.Text = "P"
        Me.TB_P.UseVisualStyleBackColor = True
        '
        'TB_Q
        '
        Me.TB_Q.Location = New System.Drawing.Point(4, 22)
        Me.TB_Q.Name = "TB_Q"
        Me.TB_Q.Size = New System.Drawing.Size(934, 0)
        Me.TB_Q.TabIndex = 16
        Me.TB_Q.Text = "Q"
        Me.TB_Q.UseVisualStyleBackColor = True
        '
        'TB_R
        '
        Me.TB_R.Location = New System.Drawing.Point(4, 22)
        Me.TB_R.Name = "TB_R"
        Me.TB_R.Size = New System.Drawing.Size(934, 0)
        Me.TB_R.TabIndex = 17
        Me.TB_R.Text = "R"
        Me.TB_R.UseVisualStyleBackColor = True
        '
        'TB_S
        '
        Me.TB_S.Location = New System.Drawing.Point(4, 22)
        Me.TB_S.Name = "TB_S"
        Me.TB_S.Size = New System.Drawing.Size(934, 0)
        Me.TB_S.TabIndex = 18
        Me.TB_S.Text = "S"
        Me.TB_S.UseVisualStyleBackColor = True
        '
        'TB_T
        '
        Me.TB_T.Location = New System.Drawing.Point(4, 22)
        Me.TB_T.Name = "TB_T"
        Me.TB_T.Size = New System.Drawing.Size(934, 0)
        Me.TB_T.TabIndex = 19
        Me.TB_T.Text = "T"
        Me.TB_T.UseVisualStyleBackColor = True
        '
        'TB_U
        '
        Me.TB_U.Location = New System.Drawing.Point(4, 22)
        Me.TB_U.Name = "TB_U"
        Me.TB_U.Size = New System.Drawing.Size(934, 0)
        Me.TB_U.TabIndex = 20
        Me.TB_U.Text = "U"
        Me.TB_U.UseVisualStyleBackColor = True
        '
        'TB_V
        '
        Me.TB_V.Location = New System.Drawing.Point(4, 22)
        Me.TB_V.Name = "TB_V"
        Me.TB_V.Size = New System.Drawing.Size(934, 0)
        Me.TB_V.TabIndex = 21
        Me.TB_V.Text = "V"
        Me.TB_V.UseVisualStyleBackColor = True
        '
        'TB_W
        '
        Me.TB_W.Location = New System.Drawing.Point(4, 22)
        Me.TB_W.Name = "TB_W"
        Me.TB_W.Size = New System.Drawing.Size(934, 0)
        Me.TB_W.TabIndex = 22
        Me.TB_W.Text = "W"
        Me.TB_W.UseVisualStyleBackColor = True
        '
        'TB_X
        '
        Me.TB_X.Location = New System.Drawing.Point(4, 22)
        Me.TB_X.Name = "TB_X"
        Me.TB_X.Size = New System.Drawing.Size(934, 0)
        Me.TB_X.TabIndex = 23
        Me.TB_X.Text = "X"
        Me.TB_X.UseVisualStyleBackColor = True
        '
        'TB_Y
        '
        Me.TB_Y.Location = New System.Drawing.Point(4, 22)
        Me.TB_Y.Name = "TB_Y"
        Me.TB_Y.Size = New System.Drawing.Size(934, 0)
        Me.TB_Y.TabIndex = 24
        Me.TB_Y.Text = "Y"
        Me.TB_Y.UseVisualStyleBackColor = True
        '
        'TB_Z
        '
        Me.TB_Z.Location = New System.Drawing.Point(4, 22)
        Me.TB_Z.Name = "TB_Z"
        Me.TB_Z.Size = New System.Drawing.Size(934, 0)
        Me.TB_Z.TabIndex = 25
        Me.TB_Z.Text = "Z"
        Me.TB_Z.UseVisualStyleBackColor = True
        '
        'TB_1
        '
        Me.TB_1.Location = New System.Drawing.Point(4, 22)
        Me.TB_1.Name = "TB_1"
        Me.TB_1.Size = New System.Drawing.Size(934, 0)
        Me.TB_1.TabIndex = 26
        Me.TB_1.Text = "1"
        Me.TB_1.UseVisualStyleBackColor = True
        '
        'TB_2
        '
        Me.TB_2.Location = New System.Drawing.Point(4, 22)
        Me.TB_2.Name = "TB_2"
        Me.TB_2.Size = New System.Drawing.Size(934, 0)
        Me.TB_2.TabIndex = 27
        Me.TB_2.Text = "2"
        Me.TB_2.UseVisualStyleBackColor = True
        '
        'TB_3
        '
        Me.TB_3.Location = New System.Drawing.Point(4, 22)
        Me.TB_3.Name = "TB_3"
        Me.TB_3.Size = New System.Drawing.Size(934, 0)
        Me.TB_3.TabIndex = 28
        Me.TB_3.Text = "3"
        Me.TB_3.UseVisualStyleBackColor = True
        '
        'TB_4
        '
        Me.TB_4.Location = New System.Drawing.Point(4, 22)
        Me.TB_4.Name = "TB_4"
        Me.TB_4.Size = New System.Drawing.Size(934, 0)
        Me.TB_4.TabIndex = 29
        Me.TB_4.Text = "4"
        Me.TB_4.UseVisualStyleBackColor = True
        '
        'TB_5
        '
        Me.TB_5.Location = New System.Drawing.Point(4, 22)
        Me.TB_5.Name = "TB_5"
        Me.TB_5.Size = New System.Drawing.Size(934, 0)
        Me.TB_5.TabIndex = 30
        Me.TB_5.Text = "5"
        Me.TB_5.UseVisualStyleBackColor = True
        '
        'TB_6
        '
        Me.TB_6.Location = New System.Drawing.Point(4, 22)
        Me.TB_6.Name = "TB_6"
        Me.TB_6.Size = New System.Drawing.Size(934, 0)
        Me.TB_6.TabIndex = 31
        Me.TB_6.Text = "6"
        Me.TB_6.UseVisualStyleBackColor = True
        '
        'TB_7
        '
        Me.TB_7.Location = New System.Drawing.Point(4, 22)
        Me.TB_7.Name = "TB_7"
        Me.TB_7.Size = New System.Drawing.Size(934, 0)
        Me.TB_7.TabIndex = 32
        Me.TB_7.Text = "7"
        Me.TB_7.UseVisualStyleBackColor = True
        '
        'TB_8
        '
        Me.TB_8.Location = New System.Drawing.Point(4, 22)
        Me.TB_8.Name = "TB_8"
        Me.TB_8.Size = New System.Drawing.Size(934, 0)
        Me.TB_8.TabIndex = 33
        Me.TB_8.Text = "8"
        Me.TB_8.UseVisualStyleBackColor = True
        '
        'TB_9
        '
        Me.TB_9.Location = New System.Drawing.Point(4, 22)
        Me.TB_9.Name = "TB_9"
        Me.TB_9.Size = New System.Drawing.Size(934, 0)
        Me.TB_9.TabIndex = 34
        Me.TB_9.Text = "9"
        Me.TB_9.UseVisualStyleBackColor = True
        '
        'TB_0
        '
        Me.TB_0.Location = New System.Drawing.Point(4, 22)
        Me.TB_0.Name = "TB_0"
        Me.TB_0.Size = New System.Drawing.Size(934, 0)
        Me.TB_0.TabIndex = 35
        Me.TB_0.Text = "0"
        Me.TB_0.UseVisualStyleBackColor = True
        '
        'TB_Joker
        '
        Me.TB_Joker.Location = New System.Drawing.Point(4, 22)
        Me.TB_Joker.Name = "TB_Joker"
        Me.TB_Joker.Size = New System.Drawing.Size(934, 0)
        Me.TB_Joker.TabIndex = 36
        Me.TB_Joker.Text = "*"
        Me.TB_Joker.UseVisualStyleBackColor = True
        '
        'TxtBranche
        '
        Me.TxtBranche.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBranche.Location = New System.Drawing.Point(589, 116)
        Me.TxtBranche.Name = "TxtBranche"
        Me.TxtBranche.Size = New System.Drawing.Size(361, 22)
        Me.TxtBranche.TabIndex = 108
        '
        'TxtLand
        '
        Me.TxtLand.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLand.Location = New System.Drawing.Point(158, 203)
        Me.TxtLand.Name = "TxtLand"
        Me.TxtLand.Size = New System.Drawing.Size(271, 22)
        Me.TxtLand.TabIndex = 107
        '
        'LblLand
        '
        Me.LblLand.AutoSize = True
        Me.LblLand.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLand.Location = New System.Drawing.Point(14, 206)
        Me.LblLand.Name = "LblLand"
        Me.LblLand.Size = New System.Drawing.Size(38, 16)
        Me.LblLand.TabIndex = 106
        Me.LblLand.Text = "Land"
        '
        'PnlAnsprechpartner
        '
        Me.PnlAnsprechpartner.Controls.Add(Me.TabControl1)
        Me.PnlAnsprechpartner.Location = New System.Drawing.Point(8, 228)
        Me.PnlAnsprechpartner.Name = "PnlAnsprechpartner"
        Me.PnlAnsprechpartner.Size = New System.Drawing.Size(942, 336)
        Me.PnlAnsprechpartner.TabIndex = 85
        Me.PnlAnsprechpartner.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabAnsprechpartner)
        Me.TabControl1.Controls.Add(Me.TabKundeninfo)
        Me.TabControl1.Location = New System.Drawing.Point(4, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(935, 323)
        Me.TabControl1.TabIndex = 2
        '
        'TabAnsprechpartner
        '
        Me.TabAnsprechpartner.Controls.Add(Me.DGVAnsprechpartner)
        Me.TabAnsprechpartner.Controls.Add(Me.PnlZusatztextAnsprechpartner)
        Me.TabAnsprechpartner.Controls.Add(Me.TxtAnsEMail)
        Me.TabAnsprechpartner.Controls.Add(Me.LblAnsTelefax)
        Me.TabAnsprechpartner.Controls.Add(Me.TxtAnsTelefax)
        Me.TabAnsprechpartner.Controls.Add(Me.TxtAnsTelefon)
        Me.TabAnsprechpartner.Controls.Add(Me.LblAnsEMail)
        Me.TabAnsprechpartner.Controls.Add(Me.LblAnsTelefon)
        Me.TabAnsprechpartner.Controls.Add(Me.BNAnsprechpartner)
        Me.TabAnsprechpartner.Controls.Add(Me.CmbAnspBriefanrede)
        Me.TabAnsprechpartner.Controls.Add(Me.LblAnspBriefanrede)
        Me.TabAnsprechpartner.Controls.Add(Me.TxtAnspVerantwortlich)
        Me.TabAnsprechpartner.Controls.Add(Me.LblAnspVerantwortlich)
        Me.TabAnsprechpartner.Controls.Add(Me.LblAnspAnrede)
        Me.TabAnsprechpartner.Controls.Add(Me.CmbAnspAnrede)
        Me.TabAnsprechpartner.Controls.Add(Me.TxtAnspName)
        Me.TabAnsprechpartner.Controls.Add(Me.TxtAnspAbteilung)
        Me.TabAnsprechpartner.Controls.Add(Me.TxtAnspVorname)
        Me.TabAnsprechpartner.Controls.Add(Me.LblAnspAbteilung)
        Me.TabAnsprechpartner.Controls.Add(Me.LblAnspName)
        Me.TabAnsprechpartner.Controls.Add(Me.LblAnspVorname)
        Me.TabAnsprechpartner.Controls.Add(Me.PnlZusatzAnsprechpartner)
        Me.TabAnsprechpartner.Controls.Add(Me.ShapeContainer1)
        Me.TabAnsprechpartner.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabAnsprechpartner.Location = New System.Drawing.Point(4, 22)
        Me.TabAnsprechpartner.Name = "TabAnsprechpartner"
        Me.TabAnsprechpartner.Padding = New System.Windows.Forms.Padding(3)
        Me.TabAnsprechpartner.Size = New System.Drawing.Size(927, 297)
        Me.TabAnsprechpartner.TabIndex = 0
        Me.TabAnsprechpartner.Text = "Ansprechpartner"
        Me.TabAnsprechpartner.UseVisualStyleBackColor = True
        '
        'DGVAnsprechpartner
        '
        Me.DGVAnsprechpartner.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVAnsprechpartner.Location = New System.Drawing.Point(410, 6)
        Me.DGVAnsprechpartner.Name = "DGVAnsprechpartner"
        Me.DGVAnsprechpartner.Size = New System.Drawing.Size(514, 174)
        Me.DGVAnsprechpartner.TabIndex = 14
        '
        'PnlZusatztextAnsprechpartner
        '
        Me.PnlZusatztextAnsprechpartner.Controls.Add(Me.LblBemerkung)
        Me.PnlZusatztextAnsprechpartner.Controls.Add(Me.TxtAnsBemerkung)
        Me.PnlZusatztextAnsprechpartner.Location = New System.Drawing.Point(410, 186)
        Me.PnlZusatztextAnsprechpartner.Name = "PnlZusatztextAnsprechpartner"
        Me.PnlZusatztextAnsprechpartner.Size = New System.Drawing.Size(517, 105)
        Me.PnlZusatztextAnsprechpartner.TabIndex = 220
        '
        'LblBemerkung
        '
        Me.LblBemerkung.AutoSize = True
        Me.LblBemerkung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBemerkung.Location = New System.Drawing.Point(3, 0)
        Me.LblBemerkung.Name = "LblBemerkung"
        Me.LblBemerkung.Size = New System.Drawing.Size(77, 16)
        Me.LblBemerkung.TabIndex = 217
        Me.LblBemerkung.Text = "Bemerkung"
        '
        'TxtAnsBemerkung
        '
        Me.TxtAnsBemerkung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAnsBemerkung.Location = New System.Drawing.Point(4, 16)
        Me.TxtAnsBemerkung.MaxLength = 30
        Me.TxtAnsBemerkung.Multiline = True
        Me.TxtAnsBemerkung.Name = "TxtAnsBemerkung"
        Me.TxtAnsBemerkung.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtAnsBemerkung.Size = New System.Drawing.Size(507, 86)
        Me.TxtAnsBemerkung.TabIndex = 216
        '
        'TxtAnsEMail
        '
        Me.TxtAnsEMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAnsEMail.Location = New System.Drawing.Point(135, 235)
        Me.TxtAnsEMail.MaxLength = 255
        Me.TxtAnsEMail.Name = "TxtAnsEMail"
        Me.TxtAnsEMail.Size = New System.Drawing.Size(253, 22)
        Me.TxtAnsEMail.TabIndex = 218
        '
        'LblAnsTelefax
        '
        Me.LblAnsTelefax.AutoSize = True
        Me.LblAnsTelefax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnsTelefax.Location = New System.Drawing.Point(16, 210)
        Me.LblAnsTelefax.Name = "LblAnsTelefax"
        Me.LblAnsTelefax.Size = New System.Drawing.Size(53, 16)
        Me.LblAnsTelefax.TabIndex = 217
        Me.LblAnsTelefax.Text = "Telefax"
        '
        'TxtAnsTelefax
        '
        Me.TxtAnsTelefax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAnsTelefax.Location = New System.Drawing.Point(135, 205)
        Me.TxtAnsTelefax.MaxLength = 255
        Me.TxtAnsTelefax.Name = "TxtAnsTelefax"
        Me.TxtAnsTelefax.Size = New System.Drawing.Size(253, 22)
        Me.TxtAnsTelefax.TabIndex = 216
        '
        'TxtAnsTelefon
        '
        Me.TxtAnsTelefon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAnsTelefon.Location = New System.Drawing.Point(135, 177)
        Me.TxtAnsTelefon.MaxLength = 30
        Me.TxtAnsTelefon.Name = "TxtAnsTelefon"
        Me.TxtAnsTelefon.Size = New System.Drawing.Size(253, 22)
        Me.TxtAnsTelefon.TabIndex = 215
        '
        'LblAnsEMail
        '
        Me.LblAnsEMail.AutoSize = True
        Me.LblAnsEMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnsEMail.Location = New System.Drawing.Point(14, 235)
        Me.LblAnsEMail.Name = "LblAnsEMail"
        Me.LblAnsEMail.Size = New System.Drawing.Size(46, 16)
        Me.LblAnsEMail.TabIndex = 214
        Me.LblAnsEMail.Text = "E-Mail"
        '
        'LblAnsTelefon
        '
        Me.LblAnsTelefon.AutoSize = True
        Me.LblAnsTelefon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnsTelefon.Location = New System.Drawing.Point(16, 180)
        Me.LblAnsTelefon.Name = "LblAnsTelefon"
        Me.LblAnsTelefon.Size = New System.Drawing.Size(54, 16)
        Me.LblAnsTelefon.TabIndex = 213
        Me.LblAnsTelefon.Text = "Telefon"
        '
        'BNAnsprechpartner
        '
        Me.BNAnsprechpartner.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.BNAnsprechpartner.CountItem = Me.BindingNavigatorCountItem
        Me.BNAnsprechpartner.CountItemFormat = "{0}"
        Me.BNAnsprechpartner.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.BNAnsprechpartner.Dock = System.Windows.Forms.DockStyle.None
        Me.BNAnsprechpartner.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.ToolStripButton1})
        Me.BNAnsprechpartner.Location = New System.Drawing.Point(142, 266)
        Me.BNAnsprechpartner.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BNAnsprechpartner.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BNAnsprechpartner.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BNAnsprechpartner.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BNAnsprechpartner.Name = "BNAnsprechpartner"
        Me.BNAnsprechpartner.PositionItem = Me.BindingNavigatorPositionItem
        Me.BNAnsprechpartner.Size = New System.Drawing.Size(197, 25)
        Me.BNAnsprechpartner.TabIndex = 210
        Me.BNAnsprechpartner.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Neu hinzufügen"
        Me.BindingNavigatorAddNewItem.Visible = False
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorCountItem.Text = "{0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Die Gesamtanzahl der Elemente."
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Löschen"
        Me.BindingNavigatorDeleteItem.Visible = False
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Erste verschieben"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Vorherige verschieben"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Aktuelle Position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Nächste verschieben"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Letzte verschieben"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.Visible = False
        '
        'CmbAnspBriefanrede
        '
        Me.CmbAnspBriefanrede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbAnspBriefanrede.FormattingEnabled = True
        Me.CmbAnspBriefanrede.Location = New System.Drawing.Point(135, 147)
        Me.CmbAnspBriefanrede.Name = "CmbAnspBriefanrede"
        Me.CmbAnspBriefanrede.Size = New System.Drawing.Size(253, 24)
        Me.CmbAnspBriefanrede.TabIndex = 205
        '
        'LblAnspBriefanrede
        '
        Me.LblAnspBriefanrede.AutoSize = True
        Me.LblAnspBriefanrede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnspBriefanrede.Location = New System.Drawing.Point(15, 150)
        Me.LblAnspBriefanrede.Name = "LblAnspBriefanrede"
        Me.LblAnspBriefanrede.Size = New System.Drawing.Size(78, 16)
        Me.LblAnspBriefanrede.TabIndex = 19
        Me.LblAnspBriefanrede.Text = "Briefanrede"
        '
        'TxtAnspVerantwortlich
        '
        Me.TxtAnspVerantwortlich.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAnspVerantwortlich.Location = New System.Drawing.Point(135, 120)
        Me.TxtAnspVerantwortlich.Name = "TxtAnspVerantwortlich"
        Me.TxtAnspVerantwortlich.Size = New System.Drawing.Size(253, 22)
        Me.TxtAnspVerantwortlich.TabIndex = 204
        '
        'LblAnspVerantwortlich
        '
        Me.LblAnspVerantwortlich.AutoSize = True
        Me.LblAnspVerantwortlich.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnspVerantwortlich.Location = New System.Drawing.Point(15, 120)
        Me.LblAnspVerantwortlich.Name = "LblAnspVerantwortlich"
        Me.LblAnspVerantwortlich.Size = New System.Drawing.Size(91, 16)
        Me.LblAnspVerantwortlich.TabIndex = 17
        Me.LblAnspVerantwortlich.Text = "Verantwortlich"
        '
        'LblAnspAnrede
        '
        Me.LblAnspAnrede.AutoSize = True
        Me.LblAnspAnrede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnspAnrede.Location = New System.Drawing.Point(14, 16)
        Me.LblAnspAnrede.Name = "LblAnspAnrede"
        Me.LblAnspAnrede.Size = New System.Drawing.Size(52, 16)
        Me.LblAnspAnrede.TabIndex = 16
        Me.LblAnspAnrede.Text = "Anrede"
        '
        'CmbAnspAnrede
        '
        Me.CmbAnspAnrede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbAnspAnrede.FormattingEnabled = True
        Me.CmbAnspAnrede.Location = New System.Drawing.Point(135, 13)
        Me.CmbAnspAnrede.Name = "CmbAnspAnrede"
        Me.CmbAnspAnrede.Size = New System.Drawing.Size(173, 24)
        Me.CmbAnspAnrede.TabIndex = 200
        '
        'TxtAnspName
        '
        Me.TxtAnspName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAnspName.Location = New System.Drawing.Point(135, 68)
        Me.TxtAnspName.Name = "TxtAnspName"
        Me.TxtAnspName.Size = New System.Drawing.Size(253, 22)
        Me.TxtAnspName.TabIndex = 202
        '
        'TxtAnspAbteilung
        '
        Me.TxtAnspAbteilung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAnspAbteilung.Location = New System.Drawing.Point(135, 94)
        Me.TxtAnspAbteilung.Name = "TxtAnspAbteilung"
        Me.TxtAnspAbteilung.Size = New System.Drawing.Size(253, 22)
        Me.TxtAnspAbteilung.TabIndex = 203
        '
        'TxtAnspVorname
        '
        Me.TxtAnspVorname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAnspVorname.Location = New System.Drawing.Point(135, 40)
        Me.TxtAnspVorname.Name = "TxtAnspVorname"
        Me.TxtAnspVorname.Size = New System.Drawing.Size(253, 22)
        Me.TxtAnspVorname.TabIndex = 201
        '
        'LblAnspAbteilung
        '
        Me.LblAnspAbteilung.AutoSize = True
        Me.LblAnspAbteilung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnspAbteilung.Location = New System.Drawing.Point(15, 94)
        Me.LblAnspAbteilung.Name = "LblAnspAbteilung"
        Me.LblAnspAbteilung.Size = New System.Drawing.Size(64, 16)
        Me.LblAnspAbteilung.TabIndex = 10
        Me.LblAnspAbteilung.Text = "Abteilung"
        '
        'LblAnspName
        '
        Me.LblAnspName.AutoSize = True
        Me.LblAnspName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnspName.Location = New System.Drawing.Point(14, 68)
        Me.LblAnspName.Name = "LblAnspName"
        Me.LblAnspName.Size = New System.Drawing.Size(45, 16)
        Me.LblAnspName.TabIndex = 9
        Me.LblAnspName.Text = "Name"
        '
        'LblAnspVorname
        '
        Me.LblAnspVorname.AutoSize = True
        Me.LblAnspVorname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnspVorname.Location = New System.Drawing.Point(14, 42)
        Me.LblAnspVorname.Name = "LblAnspVorname"
        Me.LblAnspVorname.Size = New System.Drawing.Size(63, 16)
        Me.LblAnspVorname.TabIndex = 8
        Me.LblAnspVorname.Text = "Vorname"
        '
        'PnlZusatzAnsprechpartner
        '
        Me.PnlZusatzAnsprechpartner.Controls.Add(Me.TxtAnsId)
        Me.PnlZusatzAnsprechpartner.Controls.Add(Me.LblAnsId)
        Me.PnlZusatzAnsprechpartner.Controls.Add(Me.TxtAnspKundennummer)
        Me.PnlZusatzAnsprechpartner.Controls.Add(Me.LblAnsKdId)
        Me.PnlZusatzAnsprechpartner.Controls.Add(Me.LblAnspLetzterKontakt)
        Me.PnlZusatzAnsprechpartner.Controls.Add(Me.TxtAnsKdId)
        Me.PnlZusatzAnsprechpartner.Controls.Add(Me.LblAnspKundennummer)
        Me.PnlZusatzAnsprechpartner.Controls.Add(Me.TxtAnspLetzterKontakt)
        Me.PnlZusatzAnsprechpartner.Location = New System.Drawing.Point(410, 16)
        Me.PnlZusatzAnsprechpartner.Name = "PnlZusatzAnsprechpartner"
        Me.PnlZusatzAnsprechpartner.Size = New System.Drawing.Size(511, 139)
        Me.PnlZusatzAnsprechpartner.TabIndex = 219
        Me.PnlZusatzAnsprechpartner.Visible = False
        '
        'TxtAnsId
        '
        Me.TxtAnsId.Enabled = False
        Me.TxtAnsId.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAnsId.Location = New System.Drawing.Point(114, 60)
        Me.TxtAnsId.Name = "TxtAnsId"
        Me.TxtAnsId.Size = New System.Drawing.Size(93, 22)
        Me.TxtAnsId.TabIndex = 217
        '
        'LblAnsId
        '
        Me.LblAnsId.AutoSize = True
        Me.LblAnsId.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnsId.Location = New System.Drawing.Point(15, 58)
        Me.LblAnsId.Name = "LblAnsId"
        Me.LblAnsId.Size = New System.Drawing.Size(57, 16)
        Me.LblAnsId.TabIndex = 216
        Me.LblAnsId.Text = "Ansp.-Id"
        '
        'TxtAnspKundennummer
        '
        Me.TxtAnspKundennummer.Enabled = False
        Me.TxtAnspKundennummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAnspKundennummer.Location = New System.Drawing.Point(411, 31)
        Me.TxtAnspKundennummer.Name = "TxtAnspKundennummer"
        Me.TxtAnspKundennummer.Size = New System.Drawing.Size(93, 22)
        Me.TxtAnspKundennummer.TabIndex = 215
        '
        'LblAnsKdId
        '
        Me.LblAnsKdId.AutoSize = True
        Me.LblAnsKdId.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnsKdId.Location = New System.Drawing.Point(13, 32)
        Me.LblAnsKdId.Name = "LblAnsKdId"
        Me.LblAnsKdId.Size = New System.Drawing.Size(39, 16)
        Me.LblAnsKdId.TabIndex = 214
        Me.LblAnsKdId.Text = "KDID"
        '
        'LblAnspLetzterKontakt
        '
        Me.LblAnspLetzterKontakt.AutoSize = True
        Me.LblAnspLetzterKontakt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnspLetzterKontakt.Location = New System.Drawing.Point(15, 10)
        Me.LblAnspLetzterKontakt.Name = "LblAnspLetzterKontakt"
        Me.LblAnspLetzterKontakt.Size = New System.Drawing.Size(94, 16)
        Me.LblAnspLetzterKontakt.TabIndex = 213
        Me.LblAnspLetzterKontakt.Text = "Letzter Kontakt"
        '
        'TxtAnsKdId
        '
        Me.TxtAnsKdId.Enabled = False
        Me.TxtAnsKdId.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAnsKdId.Location = New System.Drawing.Point(114, 32)
        Me.TxtAnsKdId.Name = "TxtAnsKdId"
        Me.TxtAnsKdId.Size = New System.Drawing.Size(93, 22)
        Me.TxtAnsKdId.TabIndex = 212
        '
        'LblAnspKundennummer
        '
        Me.LblAnspKundennummer.AutoSize = True
        Me.LblAnspKundennummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnspKundennummer.Location = New System.Drawing.Point(300, 38)
        Me.LblAnspKundennummer.Name = "LblAnspKundennummer"
        Me.LblAnspKundennummer.Size = New System.Drawing.Size(101, 16)
        Me.LblAnspKundennummer.TabIndex = 24
        Me.LblAnspKundennummer.Text = "Kundennummer"
        '
        'TxtAnspLetzterKontakt
        '
        Me.TxtAnspLetzterKontakt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAnspLetzterKontakt.Location = New System.Drawing.Point(114, 10)
        Me.TxtAnspLetzterKontakt.Name = "TxtAnspLetzterKontakt"
        Me.TxtAnspLetzterKontakt.Size = New System.Drawing.Size(93, 22)
        Me.TxtAnspLetzterKontakt.TabIndex = 206
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 3)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(921, 291)
        Me.ShapeContainer1.TabIndex = 221
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.Location = New System.Drawing.Point(3, 3)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(390, 287)
        '
        'TabKundeninfo
        '
        Me.TabKundeninfo.Controls.Add(Me.TxtKategorie)
        Me.TabKundeninfo.Controls.Add(Me.LblKategorie)
        Me.TabKundeninfo.Controls.Add(Me.BNKundeninfo)
        Me.TabKundeninfo.Controls.Add(Me.TxtKundeninfo)
        Me.TabKundeninfo.Controls.Add(Me.DGVKundeninfo)
        Me.TabKundeninfo.Controls.Add(Me.Label1)
        Me.TabKundeninfo.Controls.Add(Me.TxtKdinfo_KDID)
        Me.TabKundeninfo.Location = New System.Drawing.Point(4, 22)
        Me.TabKundeninfo.Name = "TabKundeninfo"
        Me.TabKundeninfo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabKundeninfo.Size = New System.Drawing.Size(927, 297)
        Me.TabKundeninfo.TabIndex = 1
        Me.TabKundeninfo.Text = "Kundeninfo"
        Me.TabKundeninfo.UseVisualStyleBackColor = True
        '
        'TxtKategorie
        '
        Me.TxtKategorie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKategorie.Location = New System.Drawing.Point(70, 6)
        Me.TxtKategorie.Name = "TxtKategorie"
        Me.TxtKategorie.Size = New System.Drawing.Size(218, 22)
        Me.TxtKategorie.TabIndex = 216
        '
        'LblKategorie
        '
        Me.LblKategorie.AutoSize = True
        Me.LblKategorie.Location = New System.Drawing.Point(12, 11)
        Me.LblKategorie.Name = "LblKategorie"
        Me.LblKategorie.Size = New System.Drawing.Size(52, 13)
        Me.LblKategorie.TabIndex = 215
        Me.LblKategorie.Text = "Kategorie"
        '
        'BNKundeninfo
        '
        Me.BNKundeninfo.AddNewItem = Me.ToolStripButton2
        Me.BNKundeninfo.CountItem = Me.ToolStripLabel1
        Me.BNKundeninfo.CountItemFormat = "{0}"
        Me.BNKundeninfo.DeleteItem = Me.ToolStripButton3
        Me.BNKundeninfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BNKundeninfo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripSeparator1, Me.ToolStripTextBox1, Me.ToolStripLabel1, Me.ToolStripSeparator2, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripSeparator3, Me.ToolStripButton2, Me.ToolStripButton3, Me.TStripSichernKdInfo, Me.TStrpZoomKdInfo, Me.TStrpNeueGruppe, Me.TStrpNeueKategorie})
        Me.BNKundeninfo.Location = New System.Drawing.Point(3, 269)
        Me.BNKundeninfo.MoveFirstItem = Me.ToolStripButton4
        Me.BNKundeninfo.MoveLastItem = Me.ToolStripButton7
        Me.BNKundeninfo.MoveNextItem = Me.ToolStripButton6
        Me.BNKundeninfo.MovePreviousItem = Me.ToolStripButton5
        Me.BNKundeninfo.Name = "BNKundeninfo"
        Me.BNKundeninfo.PositionItem = Me.ToolStripTextBox1
        Me.BNKundeninfo.Size = New System.Drawing.Size(921, 25)
        Me.BNKundeninfo.TabIndex = 211
        Me.BNKundeninfo.Text = "BNKundeninfo"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "Neu hinzufügen"
        Me.ToolStripButton2.Visible = False
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripLabel1.Text = "{0}"
        Me.ToolStripLabel1.ToolTipText = "Die Gesamtanzahl der Elemente."
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "Löschen"
        Me.ToolStripButton3.Visible = False
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "Erste verschieben"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "Vorherige verschieben"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.AccessibleName = "Position"
        Me.ToolStripTextBox1.AutoSize = False
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(50, 21)
        Me.ToolStripTextBox1.Text = "0"
        Me.ToolStripTextBox1.ToolTipText = "Aktuelle Position"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "Nächste verschieben"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton7.Text = "Letzte verschieben"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'TStripSichernKdInfo
        '
        Me.TStripSichernKdInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TStripSichernKdInfo.Image = CType(resources.GetObject("TStripSichernKdInfo.Image"), System.Drawing.Image)
        Me.TStripSichernKdInfo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TStripSichernKdInfo.Name = "TStripSichernKdInfo"
        Me.TStripSichernKdInfo.Size = New System.Drawing.Size(23, 22)
        Me.TStripSichernKdInfo.Text = "ToolStripButton1"
        Me.TStripSichernKdInfo.Visible = False
        '
        'TStrpZoomKdInfo
        '
        Me.TStrpZoomKdInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TStrpZoomKdInfo.Image = CType(resources.GetObject("TStrpZoomKdInfo.Image"), System.Drawing.Image)
        Me.TStrpZoomKdInfo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TStrpZoomKdInfo.Name = "TStrpZoomKdInfo"
        Me.TStrpZoomKdInfo.Size = New System.Drawing.Size(94, 22)
        Me.TStrpZoomKdInfo.Text = "Zoom Kundeninfo"
        '
        'TStrpNeueGruppe
        '
        Me.TStrpNeueGruppe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TStrpNeueGruppe.Image = CType(resources.GetObject("TStrpNeueGruppe.Image"), System.Drawing.Image)
        Me.TStrpNeueGruppe.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TStrpNeueGruppe.Name = "TStrpNeueGruppe"
        Me.TStrpNeueGruppe.Size = New System.Drawing.Size(74, 22)
        Me.TStrpNeueGruppe.Text = "Neue &Gruppe"
        Me.TStrpNeueGruppe.Visible = False
        '
        'TStrpNeueKategorie
        '
        Me.TStrpNeueKategorie.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TStrpNeueKategorie.Image = CType(resources.GetObject("TStrpNeueKategorie.Image"), System.Drawing.Image)
        Me.TStrpNeueKategorie.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TStrpNeueKategorie.Name = "TStrpNeueKategorie"
        Me.TStrpNeueKategorie.Size = New System.Drawing.Size(85, 22)
        Me.TStrpNeueKategorie.Text = "Neue Ka&tegorie"
        Me.TStrpNeueKategorie.Visible = False
        '
        'TxtKundeninfo
        '
        Me.TxtKundeninfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKundeninfo.Location = New System.Drawing.Point(297, 6)
        Me.TxtKundeninfo.MaxLength = 65000
        Me.TxtKundeninfo.Multiline = True
        Me.TxtKundeninfo.Name = "TxtKundeninfo"
        Me.TxtKundeninfo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxtKundeninfo.Size = New System.Drawing.Size(626, 257)
        Me.TxtKundeninfo.TabIndex = 16
        '
        'DGVKundeninfo
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVKundeninfo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DGVKundeninfo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVKundeninfo.DefaultCellStyle = DataGridViewCellStyle8
        Me.DGVKundeninfo.Location = New System.Drawing.Point(8, 34)
        Me.DGVKundeninfo.Name = "DGVKundeninfo"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVKundeninfo.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DGVKundeninfo.Size = New System.Drawing.Size(280, 229)
        Me.DGVKundeninfo.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(140, 241)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 213
        Me.Label1.Text = "KDID"
        '
        'TxtKdinfo_KDID
        '
        Me.TxtKdinfo_KDID.Enabled = False
        Me.TxtKdinfo_KDID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKdinfo_KDID.Location = New System.Drawing.Point(179, 241)
        Me.TxtKdinfo_KDID.Name = "TxtKdinfo_KDID"
        Me.TxtKdinfo_KDID.Size = New System.Drawing.Size(93, 22)
        Me.TxtKdinfo_KDID.TabIndex = 214
        '
        'TxtInternet
        '
        Me.TxtInternet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInternet.Location = New System.Drawing.Point(589, 88)
        Me.TxtInternet.Name = "TxtInternet"
        Me.TxtInternet.Size = New System.Drawing.Size(334, 22)
        Me.TxtInternet.TabIndex = 103
        '
        'LblBranche
        '
        Me.LblBranche.AutoSize = True
        Me.LblBranche.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBranche.Location = New System.Drawing.Point(467, 119)
        Me.LblBranche.Name = "LblBranche"
        Me.LblBranche.Size = New System.Drawing.Size(58, 16)
        Me.LblBranche.TabIndex = 102
        Me.LblBranche.Text = "Branche"
        '
        'LblInternet
        '
        Me.LblInternet.AutoSize = True
        Me.LblInternet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInternet.Location = New System.Drawing.Point(467, 92)
        Me.LblInternet.Name = "LblInternet"
        Me.LblInternet.Size = New System.Drawing.Size(51, 16)
        Me.LblInternet.TabIndex = 101
        Me.LblInternet.Text = "Internet"
        '
        'TxtEMail
        '
        Me.TxtEMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEMail.Location = New System.Drawing.Point(589, 60)
        Me.TxtEMail.Name = "TxtEMail"
        Me.TxtEMail.Size = New System.Drawing.Size(361, 22)
        Me.TxtEMail.TabIndex = 100
        '
        'LblMail
        '
        Me.LblMail.AutoSize = True
        Me.LblMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMail.Location = New System.Drawing.Point(467, 65)
        Me.LblMail.Name = "LblMail"
        Me.LblMail.Size = New System.Drawing.Size(46, 16)
        Me.LblMail.TabIndex = 99
        Me.LblMail.Text = "E-Mail"
        '
        'TxtFax
        '
        Me.TxtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFax.Location = New System.Drawing.Point(799, 34)
        Me.TxtFax.Name = "TxtFax"
        Me.TxtFax.Size = New System.Drawing.Size(151, 22)
        Me.TxtFax.TabIndex = 98
        '
        'LblTelefax
        '
        Me.LblTelefax.AutoSize = True
        Me.LblTelefax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefax.Location = New System.Drawing.Point(740, 34)
        Me.LblTelefax.Name = "LblTelefax"
        Me.LblTelefax.Size = New System.Drawing.Size(53, 16)
        Me.LblTelefax.TabIndex = 97
        Me.LblTelefax.Text = "Telefax"
        '
        'TxtTelefon
        '
        Me.TxtTelefon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelefon.Location = New System.Drawing.Point(589, 32)
        Me.TxtTelefon.Name = "TxtTelefon"
        Me.TxtTelefon.Size = New System.Drawing.Size(145, 22)
        Me.TxtTelefon.TabIndex = 96
        '
        'LblTelefon
        '
        Me.LblTelefon.AutoSize = True
        Me.LblTelefon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefon.Location = New System.Drawing.Point(467, 34)
        Me.LblTelefon.Name = "LblTelefon"
        Me.LblTelefon.Size = New System.Drawing.Size(54, 16)
        Me.LblTelefon.TabIndex = 95
        Me.LblTelefon.Text = "Telefon"
        '
        'TxtMatchcode
        '
        Me.TxtMatchcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMatchcode.Location = New System.Drawing.Point(158, 31)
        Me.TxtMatchcode.Name = "TxtMatchcode"
        Me.TxtMatchcode.Size = New System.Drawing.Size(271, 22)
        Me.TxtMatchcode.TabIndex = 94
        '
        'LblMatchcode
        '
        Me.LblMatchcode.AutoSize = True
        Me.LblMatchcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMatchcode.Location = New System.Drawing.Point(16, 34)
        Me.LblMatchcode.Name = "LblMatchcode"
        Me.LblMatchcode.Size = New System.Drawing.Size(75, 16)
        Me.LblMatchcode.TabIndex = 93
        Me.LblMatchcode.Text = "Matchcode"
        '
        'TxtZusatz2
        '
        Me.TxtZusatz2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtZusatz2.Location = New System.Drawing.Point(158, 119)
        Me.TxtZusatz2.Name = "TxtZusatz2"
        Me.TxtZusatz2.Size = New System.Drawing.Size(271, 22)
        Me.TxtZusatz2.TabIndex = 92
        '
        'LblZusatz2
        '
        Me.LblZusatz2.AutoSize = True
        Me.LblZusatz2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZusatz2.Location = New System.Drawing.Point(13, 124)
        Me.LblZusatz2.Name = "LblZusatz2"
        Me.LblZusatz2.Size = New System.Drawing.Size(57, 16)
        Me.LblZusatz2.TabIndex = 91
        Me.LblZusatz2.Text = "Zusatz 2"
        '
        'TxtZusatz1
        '
        Me.TxtZusatz1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtZusatz1.Location = New System.Drawing.Point(158, 90)
        Me.TxtZusatz1.Name = "TxtZusatz1"
        Me.TxtZusatz1.Size = New System.Drawing.Size(271, 22)
        Me.TxtZusatz1.TabIndex = 90
        '
        'LblZusatz1
        '
        Me.LblZusatz1.AutoSize = True
        Me.LblZusatz1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZusatz1.Location = New System.Drawing.Point(14, 93)
        Me.LblZusatz1.Name = "LblZusatz1"
        Me.LblZusatz1.Size = New System.Drawing.Size(57, 16)
        Me.LblZusatz1.TabIndex = 89
        Me.LblZusatz1.Text = "Zusatz 1"
        '
        'TxtOrt
        '
        Me.TxtOrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrt.Location = New System.Drawing.Point(229, 175)
        Me.TxtOrt.Name = "TxtOrt"
        Me.TxtOrt.Size = New System.Drawing.Size(200, 22)
        Me.TxtOrt.TabIndex = 88
        '
        'TxtKDID
        '
        Me.TxtKDID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKDID.Location = New System.Drawing.Point(862, 203)
        Me.TxtKDID.Name = "TxtKDID"
        Me.TxtKDID.Size = New System.Drawing.Size(88, 22)
        Me.TxtKDID.TabIndex = 87
        '
        'LblKdId
        '
        Me.LblKdId.AutoSize = True
        Me.LblKdId.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKdId.Location = New System.Drawing.Point(786, 206)
        Me.LblKdId.Name = "LblKdId"
        Me.LblKdId.Size = New System.Drawing.Size(41, 16)
        Me.LblKdId.TabIndex = 86
        Me.LblKdId.Text = "Kd-ID"
        '
        'PnlKundenStamm
        '
        Me.PnlKundenStamm.BackColor = System.Drawing.Color.White
        Me.PnlKundenStamm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlKundenStamm.Controls.Add(Me.CmdAusgabe)
        Me.PnlKundenStamm.Controls.Add(Me.CmdProduktsuche)
        Me.PnlKundenStamm.Controls.Add(Me.CmdAngebote)
        Me.PnlKundenStamm.Controls.Add(Me.CmdVerfolgKopf)
        Me.PnlKundenStamm.Controls.Add(Me.LblDatensatzNr)
        Me.PnlKundenStamm.Controls.Add(Me.cmdMoveLast)
        Me.PnlKundenStamm.Controls.Add(Me.cmdMoveNext)
        Me.PnlKundenStamm.Controls.Add(Me.cmdMovePrevious)
        Me.PnlKundenStamm.Controls.Add(Me.cmdMoveFirst)
        Me.PnlKundenStamm.Controls.Add(Me.CmdSichern)
        Me.PnlKundenStamm.Controls.Add(Me.CmdNew)
        Me.PnlKundenStamm.Controls.Add(Me.CmdEnde)
        Me.PnlKundenStamm.Controls.Add(Me.CmdAnsprechpartner)
        Me.PnlKundenStamm.Location = New System.Drawing.Point(8, 566)
        Me.PnlKundenStamm.Name = "PnlKundenStamm"
        Me.PnlKundenStamm.Size = New System.Drawing.Size(942, 65)
        Me.PnlKundenStamm.TabIndex = 84
        '
        'CmdAusgabe
        '
        Me.CmdAusgabe.BackColor = System.Drawing.Color.Gainsboro
        Me.CmdAusgabe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAusgabe.Location = New System.Drawing.Point(421, 8)
        Me.CmdAusgabe.Name = "CmdAusgabe"
        Me.CmdAusgabe.Size = New System.Drawing.Size(91, 46)
        Me.CmdAusgabe.TabIndex = 82
        Me.CmdAusgabe.Text = "Kundenliste ausgeben"
        Me.CmdAusgabe.UseVisualStyleBackColor = False
        Me.CmdAusgabe.Visible = False
        '
        'CmdProduktsuche
        '
        Me.CmdProduktsuche.BackColor = System.Drawing.Color.Gainsboro
        Me.CmdProduktsuche.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdProduktsuche.Location = New System.Drawing.Point(531, 10)
        Me.CmdProduktsuche.Name = "CmdProduktsuche"
        Me.CmdProduktsuche.Size = New System.Drawing.Size(108, 46)
        Me.CmdProduktsuche.TabIndex = 81
        Me.CmdProduktsuche.Text = "Produktsuche"
        Me.CmdProduktsuche.UseVisualStyleBackColor = False
        '
        'CmdAngebote
        '
        Me.CmdAngebote.BackColor = System.Drawing.Color.Gainsboro
        Me.CmdAngebote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAngebote.Location = New System.Drawing.Point(645, 10)
        Me.CmdAngebote.Name = "CmdAngebote"
        Me.CmdAngebote.Size = New System.Drawing.Size(83, 46)
        Me.CmdAngebote.TabIndex = 80
        Me.CmdAngebote.Text = "Angebote"
        Me.CmdAngebote.UseVisualStyleBackColor = False
        '
        'CmdVerfolgKopf
        '
        Me.CmdVerfolgKopf.BackColor = System.Drawing.Color.Gainsboro
        Me.CmdVerfolgKopf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdVerfolgKopf.Location = New System.Drawing.Point(734, 9)
        Me.CmdVerfolgKopf.Name = "CmdVerfolgKopf"
        Me.CmdVerfolgKopf.Size = New System.Drawing.Size(98, 46)
        Me.CmdVerfolgKopf.TabIndex = 79
        Me.CmdVerfolgKopf.Text = "Aufträge"
        Me.CmdVerfolgKopf.UseVisualStyleBackColor = False
        '
        'LblDatensatzNr
        '
        Me.LblDatensatzNr.AutoSize = True
        Me.LblDatensatzNr.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblDatensatzNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LblDatensatzNr.ForeColor = System.Drawing.Color.Yellow
        Me.LblDatensatzNr.Location = New System.Drawing.Point(101, 25)
        Me.LblDatensatzNr.Name = "LblDatensatzNr"
        Me.LblDatensatzNr.Size = New System.Drawing.Size(16, 16)
        Me.LblDatensatzNr.TabIndex = 75
        Me.LblDatensatzNr.Text = "0"
        '
        'cmdMoveLast
        '
        Me.cmdMoveLast.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdMoveLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cmdMoveLast.Location = New System.Drawing.Point(256, 10)
        Me.cmdMoveLast.Name = "cmdMoveLast"
        Me.cmdMoveLast.Size = New System.Drawing.Size(42, 46)
        Me.cmdMoveLast.TabIndex = 14
        Me.cmdMoveLast.Text = ">|"
        Me.cmdMoveLast.UseVisualStyleBackColor = False
        '
        'cmdMoveNext
        '
        Me.cmdMoveNext.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdMoveNext.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdMoveNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cmdMoveNext.Location = New System.Drawing.Point(208, 10)
        Me.cmdMoveNext.Name = "cmdMoveNext"
        Me.cmdMoveNext.Size = New System.Drawing.Size(42, 46)
        Me.cmdMoveNext.TabIndex = 13
        Me.cmdMoveNext.Text = ">"
        Me.cmdMoveNext.UseVisualStyleBackColor = False
        '
        'cmdMovePrevious
        '
        Me.cmdMovePrevious.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdMovePrevious.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cmdMovePrevious.Location = New System.Drawing.Point(53, 10)
        Me.cmdMovePrevious.Name = "cmdMovePrevious"
        Me.cmdMovePrevious.Size = New System.Drawing.Size(42, 46)
        Me.cmdMovePrevious.TabIndex = 15
        Me.cmdMovePrevious.Text = "<"
        Me.cmdMovePrevious.UseVisualStyleBackColor = False
        '
        'cmdMoveFirst
        '
        Me.cmdMoveFirst.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdMoveFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cmdMoveFirst.Location = New System.Drawing.Point(5, 10)
        Me.cmdMoveFirst.Name = "cmdMoveFirst"
        Me.cmdMoveFirst.Size = New System.Drawing.Size(42, 46)
        Me.cmdMoveFirst.TabIndex = 16
        Me.cmdMoveFirst.Text = "|<"
        Me.cmdMoveFirst.UseVisualStyleBackColor = False
        '
        'CmdSichern
        '
        Me.CmdSichern.BackColor = System.Drawing.Color.Gainsboro
        Me.CmdSichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CmdSichern.Location = New System.Drawing.Point(303, 8)
        Me.CmdSichern.Name = "CmdSichern"
        Me.CmdSichern.Size = New System.Drawing.Size(92, 46)
        Me.CmdSichern.TabIndex = 11
        Me.CmdSichern.Text = "Sichern [F2]"
        Me.CmdSichern.UseVisualStyleBackColor = False
        Me.CmdSichern.Visible = False
        '
        'CmdNew
        '
        Me.CmdNew.BackColor = System.Drawing.Color.Gainsboro
        Me.CmdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CmdNew.Location = New System.Drawing.Point(304, 9)
        Me.CmdNew.Name = "CmdNew"
        Me.CmdNew.Size = New System.Drawing.Size(77, 46)
        Me.CmdNew.TabIndex = 12
        Me.CmdNew.Text = "Neu [F3]"
        Me.CmdNew.UseVisualStyleBackColor = False
        Me.CmdNew.Visible = False
        '
        'CmdEnde
        '
        Me.CmdEnde.BackColor = System.Drawing.Color.Gainsboro
        Me.CmdEnde.Location = New System.Drawing.Point(838, 9)
        Me.CmdEnde.Name = "CmdEnde"
        Me.CmdEnde.Size = New System.Drawing.Size(83, 46)
        Me.CmdEnde.TabIndex = 20
        Me.CmdEnde.Text = "&Ende"
        Me.CmdEnde.UseVisualStyleBackColor = False
        '
        'CmdAnsprechpartner
        '
        Me.CmdAnsprechpartner.BackColor = System.Drawing.Color.GhostWhite
        Me.CmdAnsprechpartner.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CmdAnsprechpartner.Location = New System.Drawing.Point(825, 9)
        Me.CmdAnsprechpartner.Name = "CmdAnsprechpartner"
        Me.CmdAnsprechpartner.Size = New System.Drawing.Size(96, 46)
        Me.CmdAnsprechpartner.TabIndex = 78
        Me.CmdAnsprechpartner.Text = "Ansprech- partner"
        Me.CmdAnsprechpartner.UseVisualStyleBackColor = False
        Me.CmdAnsprechpartner.Visible = False
        '
        'TxtKundennummer
        '
        Me.TxtKundennummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKundennummer.Location = New System.Drawing.Point(589, 200)
        Me.TxtKundennummer.Name = "TxtKundennummer"
        Me.TxtKundennummer.Size = New System.Drawing.Size(126, 22)
        Me.TxtKundennummer.TabIndex = 9
        '
        'LblKundenNr
        '
        Me.LblKundenNr.AutoSize = True
        Me.LblKundenNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKundenNr.Location = New System.Drawing.Point(467, 203)
        Me.LblKundenNr.Name = "LblKundenNr"
        Me.LblKundenNr.Size = New System.Drawing.Size(48, 16)
        Me.LblKundenNr.TabIndex = 8
        Me.LblKundenNr.Text = "Kd.-Nr."
        '
        'TxtStrasse
        '
        Me.TxtStrasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStrasse.Location = New System.Drawing.Point(158, 147)
        Me.TxtStrasse.Name = "TxtStrasse"
        Me.TxtStrasse.Size = New System.Drawing.Size(271, 22)
        Me.TxtStrasse.TabIndex = 7
        '
        'TxtPlz
        '
        Me.TxtPlz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPlz.Location = New System.Drawing.Point(158, 175)
        Me.TxtPlz.Name = "TxtPlz"
        Me.TxtPlz.Size = New System.Drawing.Size(65, 22)
        Me.TxtPlz.TabIndex = 6
        '
        'TxtFirma
        '
        Me.TxtFirma.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFirma.Location = New System.Drawing.Point(158, 59)
        Me.TxtFirma.Name = "TxtFirma"
        Me.TxtFirma.Size = New System.Drawing.Size(271, 22)
        Me.TxtFirma.TabIndex = 4
        '
        'LblPlz_Ort
        '
        Me.LblPlz_Ort.AutoSize = True
        Me.LblPlz_Ort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPlz_Ort.Location = New System.Drawing.Point(13, 178)
        Me.LblPlz_Ort.Name = "LblPlz_Ort"
        Me.LblPlz_Ort.Size = New System.Drawing.Size(47, 16)
        Me.LblPlz_Ort.TabIndex = 2
        Me.LblPlz_Ort.Text = "Plz/Ort"
        '
        'LblStrasse
        '
        Me.LblStrasse.AutoSize = True
        Me.LblStrasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStrasse.Location = New System.Drawing.Point(11, 151)
        Me.LblStrasse.Name = "LblStrasse"
        Me.LblStrasse.Size = New System.Drawing.Size(54, 16)
        Me.LblStrasse.TabIndex = 1
        Me.LblStrasse.Text = "Strasse"
        '
        'LblFirma
        '
        Me.LblFirma.AutoSize = True
        Me.LblFirma.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFirma.Location = New System.Drawing.Point(14, 65)
        Me.LblFirma.Name = "LblFirma"
        Me.LblFirma.Size = New System.Drawing.Size(42, 16)
        Me.LblFirma.TabIndex = 0
        Me.LblFirma.Text = "Firma"
        '
        'CmdInternet
        '
        Me.CmdInternet.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.CmdInternet.Image = CType(resources.GetObject("CmdInternet.Image"), System.Drawing.Image)
        Me.CmdInternet.Location = New System.Drawing.Point(929, 88)
        Me.CmdInternet.Name = "CmdInternet"
        Me.CmdInternet.Size = New System.Drawing.Size(21, 25)
        Me.CmdInternet.TabIndex = 105
        Me.CmdInternet.Text = "IE"
        Me.CmdInternet.UseVisualStyleBackColor = False
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 3)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape2})
        Me.ShapeContainer2.Size = New System.Drawing.Size(962, 631)
        Me.ShapeContainer2.TabIndex = 113
        Me.ShapeContainer2.TabStop = False
        '
        'RectangleShape2
        '
        Me.RectangleShape2.Location = New System.Drawing.Point(585, 146)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(361, 44)
        '
        'TSucheKunden
        '
        Me.TSucheKunden.Controls.Add(Me.LblOperator)
        Me.TSucheKunden.Controls.Add(Me.PnlKdOhneVorgaenge)
        Me.TSucheKunden.Controls.Add(Me.RbNurNachAdressenSuchen)
        Me.TSucheKunden.Controls.Add(Me.RbAdrOhneVorgang)
        Me.TSucheKunden.Controls.Add(Me.RbKdMitAuf)
        Me.TSucheKunden.Controls.Add(Me.RbKdMitAng)
        Me.TSucheKunden.Controls.Add(Me.RbKdMitAngUndAuf)
        Me.TSucheKunden.Controls.Add(Me.PnlKdMitVorgaenge)
        Me.TSucheKunden.Controls.Add(Me.LblFeldTyp)
        Me.TSucheKunden.Controls.Add(Me.LblLogik)
        Me.TSucheKunden.Controls.Add(Me.TxtSuSuchbegriff2)
        Me.TSucheKunden.Controls.Add(Me.CmbOperator2)
        Me.TSucheKunden.Controls.Add(Me.CmbSuKunde2)
        Me.TSucheKunden.Controls.Add(Me.CmbLogisch1)
        Me.TSucheKunden.Controls.Add(Me.CmbOperator1)
        Me.TSucheKunden.Controls.Add(Me.CmbSuKunde1)
        Me.TSucheKunden.Controls.Add(Me.Panel1)
        Me.TSucheKunden.Controls.Add(Me.LblSuchbegriff1)
        Me.TSucheKunden.Controls.Add(Me.TxtSuSuchbegriff1)
        Me.TSucheKunden.Controls.Add(Me.LblSucheNach1)
        Me.TSucheKunden.Controls.Add(Me.CmbHiddenSuKunde2)
        Me.TSucheKunden.Controls.Add(Me.CmbHiddenSuKunde1)
        Me.TSucheKunden.Location = New System.Drawing.Point(4, 22)
        Me.TSucheKunden.Name = "TSucheKunden"
        Me.TSucheKunden.Padding = New System.Windows.Forms.Padding(3)
        Me.TSucheKunden.Size = New System.Drawing.Size(972, 641)
        Me.TSucheKunden.TabIndex = 1
        Me.TSucheKunden.Text = "Kundenfilter"
        Me.TSucheKunden.UseVisualStyleBackColor = True
        '
        'LblOperator
        '
        Me.LblOperator.AutoSize = True
        Me.LblOperator.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOperator.Location = New System.Drawing.Point(448, 4)
        Me.LblOperator.Name = "LblOperator"
        Me.LblOperator.Size = New System.Drawing.Size(61, 16)
        Me.LblOperator.TabIndex = 111
        Me.LblOperator.Text = "Operator"
        '
        'PnlKdOhneVorgaenge
        '
        Me.PnlKdOhneVorgaenge.Controls.Add(Me.DGVKdOhneVorgaenge)
        Me.PnlKdOhneVorgaenge.Location = New System.Drawing.Point(20, 297)
        Me.PnlKdOhneVorgaenge.Name = "PnlKdOhneVorgaenge"
        Me.PnlKdOhneVorgaenge.Size = New System.Drawing.Size(929, 236)
        Me.PnlKdOhneVorgaenge.TabIndex = 109
        Me.PnlKdOhneVorgaenge.Visible = False
        '
        'DGVKdOhneVorgaenge
        '
        Me.DGVKdOhneVorgaenge.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVKdOhneVorgaenge.Location = New System.Drawing.Point(3, 4)
        Me.DGVKdOhneVorgaenge.Name = "DGVKdOhneVorgaenge"
        Me.DGVKdOhneVorgaenge.Size = New System.Drawing.Size(912, 211)
        Me.DGVKdOhneVorgaenge.TabIndex = 100
        '
        'RbNurNachAdressenSuchen
        '
        Me.RbNurNachAdressenSuchen.AutoSize = True
        Me.RbNurNachAdressenSuchen.Checked = True
        Me.RbNurNachAdressenSuchen.Location = New System.Drawing.Point(685, 84)
        Me.RbNurNachAdressenSuchen.Name = "RbNurNachAdressenSuchen"
        Me.RbNurNachAdressenSuchen.Size = New System.Drawing.Size(211, 17)
        Me.RbNurNachAdressenSuchen.TabIndex = 108
        Me.RbNurNachAdressenSuchen.TabStop = True
        Me.RbNurNachAdressenSuchen.Text = "Adressen  ohne Einschränkung suchen"
        Me.RbNurNachAdressenSuchen.UseVisualStyleBackColor = True
        '
        'RbAdrOhneVorgang
        '
        Me.RbAdrOhneVorgang.AutoSize = True
        Me.RbAdrOhneVorgang.Location = New System.Drawing.Point(522, 84)
        Me.RbAdrOhneVorgang.Name = "RbAdrOhneVorgang"
        Me.RbAdrOhneVorgang.Size = New System.Drawing.Size(145, 17)
        Me.RbAdrOhneVorgang.TabIndex = 107
        Me.RbAdrOhneVorgang.Text = "Adressen ohne Vorgänge"
        Me.RbAdrOhneVorgang.UseVisualStyleBackColor = True
        '
        'RbKdMitAuf
        '
        Me.RbKdMitAuf.AutoSize = True
        Me.RbKdMitAuf.Location = New System.Drawing.Point(375, 84)
        Me.RbKdMitAuf.Name = "RbKdMitAuf"
        Me.RbKdMitAuf.Size = New System.Drawing.Size(121, 17)
        Me.RbKdMitAuf.TabIndex = 106
        Me.RbKdMitAuf.Text = "Kunde mit Aufträgen"
        Me.RbKdMitAuf.UseVisualStyleBackColor = True
        '
        'RbKdMitAng
        '
        Me.RbKdMitAng.AutoSize = True
        Me.RbKdMitAng.Location = New System.Drawing.Point(235, 84)
        Me.RbKdMitAng.Name = "RbKdMitAng"
        Me.RbKdMitAng.Size = New System.Drawing.Size(130, 17)
        Me.RbKdMitAng.TabIndex = 105
        Me.RbKdMitAng.Text = "Kunde mit Angeboten "
        Me.RbKdMitAng.UseVisualStyleBackColor = True
        '
        'RbKdMitAngUndAuf
        '
        Me.RbKdMitAngUndAuf.AutoSize = True
        Me.RbKdMitAngUndAuf.Location = New System.Drawing.Point(32, 84)
        Me.RbKdMitAngUndAuf.Name = "RbKdMitAngUndAuf"
        Me.RbKdMitAngUndAuf.Size = New System.Drawing.Size(197, 17)
        Me.RbKdMitAngUndAuf.TabIndex = 104
        Me.RbKdMitAngUndAuf.Text = "Kunde mit Angeboten und Aufträgen"
        Me.RbKdMitAngUndAuf.UseVisualStyleBackColor = True
        '
        'PnlKdMitVorgaenge
        '
        Me.PnlKdMitVorgaenge.Controls.Add(Me.DGVMitVorgaengen)
        Me.PnlKdMitVorgaenge.Location = New System.Drawing.Point(20, 118)
        Me.PnlKdMitVorgaenge.Name = "PnlKdMitVorgaenge"
        Me.PnlKdMitVorgaenge.Size = New System.Drawing.Size(929, 140)
        Me.PnlKdMitVorgaenge.TabIndex = 99
        Me.PnlKdMitVorgaenge.Visible = False
        '
        'DGVMitVorgaengen
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVMitVorgaengen.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVMitVorgaengen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVMitVorgaengen.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGVMitVorgaengen.Location = New System.Drawing.Point(6, 3)
        Me.DGVMitVorgaengen.Name = "DGVMitVorgaengen"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVMitVorgaengen.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGVMitVorgaengen.Size = New System.Drawing.Size(909, 125)
        Me.DGVMitVorgaengen.TabIndex = 1
        '
        'LblFeldTyp
        '
        Me.LblFeldTyp.AutoSize = True
        Me.LblFeldTyp.Location = New System.Drawing.Point(935, 102)
        Me.LblFeldTyp.Name = "LblFeldTyp"
        Me.LblFeldTyp.Size = New System.Drawing.Size(14, 13)
        Me.LblFeldTyp.TabIndex = 93
        Me.LblFeldTyp.Text = "#"
        Me.LblFeldTyp.Visible = False
        '
        'LblLogik
        '
        Me.LblLogik.AutoSize = True
        Me.LblLogik.Location = New System.Drawing.Point(881, 3)
        Me.LblLogik.Name = "LblLogik"
        Me.LblLogik.Size = New System.Drawing.Size(33, 13)
        Me.LblLogik.TabIndex = 92
        Me.LblLogik.Text = "Logik"
        '
        'TxtSuSuchbegriff2
        '
        Me.TxtSuSuchbegriff2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtSuSuchbegriff2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSuSuchbegriff2.Location = New System.Drawing.Point(532, 51)
        Me.TxtSuSuchbegriff2.Name = "TxtSuSuchbegriff2"
        Me.TxtSuSuchbegriff2.Size = New System.Drawing.Size(298, 22)
        Me.TxtSuSuchbegriff2.TabIndex = 91
        '
        'CmbOperator2
        '
        Me.CmbOperator2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOperator2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbOperator2.FormattingEnabled = True
        Me.CmbOperator2.Location = New System.Drawing.Point(413, 49)
        Me.CmbOperator2.Name = "CmbOperator2"
        Me.CmbOperator2.Size = New System.Drawing.Size(113, 24)
        Me.CmbOperator2.TabIndex = 90
        '
        'CmbSuKunde2
        '
        Me.CmbSuKunde2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmbSuKunde2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSuKunde2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbSuKunde2.FormattingEnabled = True
        Me.CmbSuKunde2.Location = New System.Drawing.Point(20, 49)
        Me.CmbSuKunde2.Name = "CmbSuKunde2"
        Me.CmbSuKunde2.Size = New System.Drawing.Size(377, 24)
        Me.CmbSuKunde2.TabIndex = 89
        '
        'CmbLogisch1
        '
        Me.CmbLogisch1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLogisch1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbLogisch1.FormattingEnabled = True
        Me.CmbLogisch1.Location = New System.Drawing.Point(835, 22)
        Me.CmbLogisch1.Name = "CmbLogisch1"
        Me.CmbLogisch1.Size = New System.Drawing.Size(113, 24)
        Me.CmbLogisch1.TabIndex = 88
        '
        'CmbOperator1
        '
        Me.CmbOperator1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOperator1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbOperator1.FormattingEnabled = True
        Me.CmbOperator1.Location = New System.Drawing.Point(413, 20)
        Me.CmbOperator1.Name = "CmbOperator1"
        Me.CmbOperator1.Size = New System.Drawing.Size(113, 24)
        Me.CmbOperator1.TabIndex = 87
        '
        'CmbSuKunde1
        '
        Me.CmbSuKunde1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmbSuKunde1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSuKunde1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbSuKunde1.FormattingEnabled = True
        Me.CmbSuKunde1.Location = New System.Drawing.Point(20, 19)
        Me.CmbSuKunde1.Name = "CmbSuKunde1"
        Me.CmbSuKunde1.Size = New System.Drawing.Size(377, 24)
        Me.CmbSuKunde1.TabIndex = 86
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cmdStarteSuche)
        Me.Panel1.Controls.Add(Me.LblAnzGefundenerDaten)
        Me.Panel1.Controls.Add(Me.CmdAenderungenSpeichern)
        Me.Panel1.Controls.Add(Me.CmdLoescheDatensaetze)
        Me.Panel1.Controls.Add(Me.CmdZurueckKundenStamm)
        Me.Panel1.Location = New System.Drawing.Point(6, 557)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(942, 65)
        Me.Panel1.TabIndex = 85
        '
        'cmdStarteSuche
        '
        Me.cmdStarteSuche.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdStarteSuche.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStarteSuche.Location = New System.Drawing.Point(16, 9)
        Me.cmdStarteSuche.Name = "cmdStarteSuche"
        Me.cmdStarteSuche.Size = New System.Drawing.Size(81, 46)
        Me.cmdStarteSuche.TabIndex = 102
        Me.cmdStarteSuche.Text = "Starte Suche"
        Me.cmdStarteSuche.UseVisualStyleBackColor = False
        '
        'LblAnzGefundenerDaten
        '
        Me.LblAnzGefundenerDaten.AutoSize = True
        Me.LblAnzGefundenerDaten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnzGefundenerDaten.Location = New System.Drawing.Point(453, 17)
        Me.LblAnzGefundenerDaten.Name = "LblAnzGefundenerDaten"
        Me.LblAnzGefundenerDaten.Size = New System.Drawing.Size(15, 16)
        Me.LblAnzGefundenerDaten.TabIndex = 101
        Me.LblAnzGefundenerDaten.Text = "0"
        '
        'CmdAenderungenSpeichern
        '
        Me.CmdAenderungenSpeichern.BackColor = System.Drawing.Color.Gainsboro
        Me.CmdAenderungenSpeichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CmdAenderungenSpeichern.Location = New System.Drawing.Point(115, 9)
        Me.CmdAenderungenSpeichern.Name = "CmdAenderungenSpeichern"
        Me.CmdAenderungenSpeichern.Size = New System.Drawing.Size(161, 46)
        Me.CmdAenderungenSpeichern.TabIndex = 77
        Me.CmdAenderungenSpeichern.Text = "Alle vorgenommenen Änderungen speichern"
        Me.CmdAenderungenSpeichern.UseVisualStyleBackColor = False
        Me.CmdAenderungenSpeichern.Visible = False
        '
        'CmdLoescheDatensaetze
        '
        Me.CmdLoescheDatensaetze.BackColor = System.Drawing.Color.Gainsboro
        Me.CmdLoescheDatensaetze.Location = New System.Drawing.Point(756, 9)
        Me.CmdLoescheDatensaetze.Name = "CmdLoescheDatensaetze"
        Me.CmdLoescheDatensaetze.Size = New System.Drawing.Size(83, 46)
        Me.CmdLoescheDatensaetze.TabIndex = 76
        Me.CmdLoescheDatensaetze.Text = "Löschen"
        Me.CmdLoescheDatensaetze.UseVisualStyleBackColor = False
        Me.CmdLoescheDatensaetze.Visible = False
        '
        'CmdZurueckKundenStamm
        '
        Me.CmdZurueckKundenStamm.BackColor = System.Drawing.Color.Gainsboro
        Me.CmdZurueckKundenStamm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdZurueckKundenStamm.Location = New System.Drawing.Point(845, 9)
        Me.CmdZurueckKundenStamm.Name = "CmdZurueckKundenStamm"
        Me.CmdZurueckKundenStamm.Size = New System.Drawing.Size(83, 46)
        Me.CmdZurueckKundenStamm.TabIndex = 20
        Me.CmdZurueckKundenStamm.Text = "&Zurück"
        Me.CmdZurueckKundenStamm.UseVisualStyleBackColor = False
        '
        'LblSuchbegriff1
        '
        Me.LblSuchbegriff1.AutoSize = True
        Me.LblSuchbegriff1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSuchbegriff1.Location = New System.Drawing.Point(588, 3)
        Me.LblSuchbegriff1.Name = "LblSuchbegriff1"
        Me.LblSuchbegriff1.Size = New System.Drawing.Size(67, 16)
        Me.LblSuchbegriff1.TabIndex = 16
        Me.LblSuchbegriff1.Text = "Suchberiff"
        '
        'TxtSuSuchbegriff1
        '
        Me.TxtSuSuchbegriff1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtSuSuchbegriff1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSuSuchbegriff1.Location = New System.Drawing.Point(532, 22)
        Me.TxtSuSuchbegriff1.Name = "TxtSuSuchbegriff1"
        Me.TxtSuSuchbegriff1.Size = New System.Drawing.Size(298, 22)
        Me.TxtSuSuchbegriff1.TabIndex = 15
        '
        'LblSucheNach1
        '
        Me.LblSucheNach1.AutoSize = True
        Me.LblSucheNach1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSucheNach1.Location = New System.Drawing.Point(70, 3)
        Me.LblSucheNach1.Name = "LblSucheNach1"
        Me.LblSucheNach1.Size = New System.Drawing.Size(78, 16)
        Me.LblSucheNach1.TabIndex = 11
        Me.LblSucheNach1.Text = "Suche nach"
        '
        'CmbHiddenSuKunde2
        '
        Me.CmbHiddenSuKunde2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmbHiddenSuKunde2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbHiddenSuKunde2.FormattingEnabled = True
        Me.CmbHiddenSuKunde2.Location = New System.Drawing.Point(73, 52)
        Me.CmbHiddenSuKunde2.Name = "CmbHiddenSuKunde2"
        Me.CmbHiddenSuKunde2.Size = New System.Drawing.Size(114, 21)
        Me.CmbHiddenSuKunde2.TabIndex = 95
        '
        'CmbHiddenSuKunde1
        '
        Me.CmbHiddenSuKunde1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmbHiddenSuKunde1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbHiddenSuKunde1.FormattingEnabled = True
        Me.CmbHiddenSuKunde1.Location = New System.Drawing.Point(290, 22)
        Me.CmbHiddenSuKunde1.Name = "CmbHiddenSuKunde1"
        Me.CmbHiddenSuKunde1.Size = New System.Drawing.Size(107, 21)
        Me.CmbHiddenSuKunde1.TabIndex = 94
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(992, 24)
        Me.MenuStrip1.TabIndex = 79
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EndeToolStripMenuItem, Me.SpracheToolStripMenuItem, Me.ImportDatenbankToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'EndeToolStripMenuItem
        '
        Me.EndeToolStripMenuItem.Name = "EndeToolStripMenuItem"
        Me.EndeToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.EndeToolStripMenuItem.Text = "&Ende"
        '
        'SpracheToolStripMenuItem
        '
        Me.SpracheToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeutschToolStripMenuItem, Me.EnglischToolStripMenuItem})
        Me.SpracheToolStripMenuItem.Name = "SpracheToolStripMenuItem"
        Me.SpracheToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.SpracheToolStripMenuItem.Text = "Sprache"
        '
        'DeutschToolStripMenuItem
        '
        Me.DeutschToolStripMenuItem.Name = "DeutschToolStripMenuItem"
        Me.DeutschToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.DeutschToolStripMenuItem.Text = "Deutsch"
        '
        'EnglischToolStripMenuItem
        '
        Me.EnglischToolStripMenuItem.Name = "EnglischToolStripMenuItem"
        Me.EnglischToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.EnglischToolStripMenuItem.Text = "Englisch"
        '
        'ImportDatenbankToolStripMenuItem
        '
        Me.ImportDatenbankToolStripMenuItem.Name = "ImportDatenbankToolStripMenuItem"
        Me.ImportDatenbankToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ImportDatenbankToolStripMenuItem.Text = "Import Datenbank"
        '
        'OFDlg_MDB
        '
        Me.OFDlg_MDB.FileName = "Adressen.Mdb"
        Me.OFDlg_MDB.Filter = "*.Mdb|*.mdb;*.Mdb;*.MDB"
        '
        'FrmKundenverwaltung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(992, 706)
        Me.Controls.Add(Me.TabConKundenstamm)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmKundenverwaltung"
        Me.Text = "Form1"
        Me.TabConKundenstamm.ResumeLayout(False)
        Me.TPKundenstamm.ResumeLayout(False)
        Me.TPKundenstamm.PerformLayout()
        Me.TabAlphabet.ResumeLayout(False)
        Me.PnlAnsprechpartner.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabAnsprechpartner.ResumeLayout(False)
        Me.TabAnsprechpartner.PerformLayout()
        CType(Me.DGVAnsprechpartner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlZusatztextAnsprechpartner.ResumeLayout(False)
        Me.PnlZusatztextAnsprechpartner.PerformLayout()
        CType(Me.BNAnsprechpartner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BNAnsprechpartner.ResumeLayout(False)
        Me.BNAnsprechpartner.PerformLayout()
        Me.PnlZusatzAnsprechpartner.ResumeLayout(False)
        Me.PnlZusatzAnsprechpartner.PerformLayout()
        Me.TabKundeninfo.ResumeLayout(False)
        Me.TabKundeninfo.PerformLayout()
        CType(Me.BNKundeninfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BNKundeninfo.ResumeLayout(False)
        Me.BNKundeninfo.PerformLayout()
        CType(Me.DGVKundeninfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlKundenStamm.ResumeLayout(False)
        Me.PnlKundenStamm.PerformLayout()
        Me.TSucheKunden.ResumeLayout(False)
        Me.TSucheKunden.PerformLayout()
        Me.PnlKdOhneVorgaenge.ResumeLayout(False)
        CType(Me.DGVKdOhneVorgaenge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlKdMitVorgaenge.ResumeLayout(False)
        CType(Me.DGVMitVorgaengen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
