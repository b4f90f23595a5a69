<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAuftrage
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAuftrage))
        Me.TabVerfolg = New System.Windows.Forms.TabControl
        Me.TabFaktura = New System.Windows.Forms.TabPage
        Me.CmdZeigePositionen = New System.Windows.Forms.Button
        Me.CmdEnde = New System.Windows.Forms.Button
        Me.LblGesamtWert = New System.Windows.Forms.Label
        Me.CmdStarteSuche = New System.Windows.Forms.Button
        Me.VFKopfBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.DGVVerfolgKopf = New System.Windows.Forms.DataGridView
        Me.TabPositionsdaten = New System.Windows.Forms.TabPage
        Me.LblNaechsterAuftrag = New System.Windows.Forms.Label
        Me.BNNaechsterAuftrag = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem2 = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorCountItem2 = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorDeleteItem2 = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveFirstItem2 = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem2 = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem2 = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem2 = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem2 = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.TStripAuftragNr = New System.Windows.Forms.ToolStripButton
        Me.DGVPositionsdaten = New System.Windows.Forms.DataGridView
        Me.PnlTxtFelder = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LblDatensatz = New System.Windows.Forms.Label
        Me.BtnMoveLast = New System.Windows.Forms.Button
        Me.BtnMoveNext = New System.Windows.Forms.Button
        Me.BtnMovePrevious = New System.Windows.Forms.Button
        Me.BtnMoveFirst = New System.Windows.Forms.Button
        Me.CmdSichern = New System.Windows.Forms.Button
        Me.CmdNew = New System.Windows.Forms.Button
        Me.CmdZurueck = New System.Windows.Forms.Button
        Me.CmdEditPosSichern = New System.Windows.Forms.Button
        Me.TxtArtikelZusatztext = New System.Windows.Forms.TextBox
        Me.TxtPosId = New System.Windows.Forms.TextBox
        Me.TxtVerfolgId = New System.Windows.Forms.TextBox
        Me.TxtLetztePosNr = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.PnlGesamtpreis = New System.Windows.Forms.Panel
        Me.TxtTAGNR = New System.Windows.Forms.TextBox
        Me.LblTAGNr = New System.Windows.Forms.Label
        Me.CmbWaehrung = New System.Windows.Forms.ComboBox
        Me.LblWaehrung = New System.Windows.Forms.Label
        Me.TxtNettoGesamtpreis = New System.Windows.Forms.TextBox
        Me.LblNettoGesamtpreis = New System.Windows.Forms.Label
        Me.PnlZusatzDaten = New System.Windows.Forms.Panel
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.LblAbmessung = New System.Windows.Forms.Label
        Me.CmbGewichtseinheit = New System.Windows.Forms.ComboBox
        Me.LblGewichtseinheit = New System.Windows.Forms.Label
        Me.TxtGewicht = New System.Windows.Forms.TextBox
        Me.LblGewicht = New System.Windows.Forms.Label
        Me.TxtArtikelnummer = New System.Windows.Forms.TextBox
        Me.CmbWarengruppe = New System.Windows.Forms.ComboBox
        Me.CmbEinheit = New System.Windows.Forms.ComboBox
        Me.TxtRabatt = New System.Windows.Forms.TextBox
        Me.TxtGesamtPreis = New System.Windows.Forms.TextBox
        Me.TxtEinzelPreis = New System.Windows.Forms.TextBox
        Me.TxtMenge = New System.Windows.Forms.TextBox
        Me.TxtArtikelbezeichnung = New System.Windows.Forms.TextBox
        Me.TxtPosNr = New System.Windows.Forms.TextBox
        Me.LblWG = New System.Windows.Forms.Label
        Me.LblGPreis = New System.Windows.Forms.Label
        Me.LblRabatt = New System.Windows.Forms.Label
        Me.LblEPreis = New System.Windows.Forms.Label
        Me.LblEinheit = New System.Windows.Forms.Label
        Me.LblMenge = New System.Windows.Forms.Label
        Me.LblArtikelnummer = New System.Windows.Forms.Label
        Me.LblPos = New System.Windows.Forms.Label
        Me.TxtInterneBestNr = New System.Windows.Forms.TextBox
        Me.TxtTatsPreise = New System.Windows.Forms.TextBox
        Me.TxtKDID = New System.Windows.Forms.TextBox
        Me.TabVerfolg.SuspendLayout()
        Me.TabFaktura.SuspendLayout()
        CType(Me.VFKopfBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.VFKopfBindingNavigator.SuspendLayout()
        CType(Me.DGVVerfolgKopf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPositionsdaten.SuspendLayout()
        CType(Me.BNNaechsterAuftrag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BNNaechsterAuftrag.SuspendLayout()
        CType(Me.DGVPositionsdaten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTxtFelder.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlGesamtpreis.SuspendLayout()
        Me.PnlZusatzDaten.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabVerfolg
        '
        Me.TabVerfolg.Controls.Add(Me.TabFaktura)
        Me.TabVerfolg.Controls.Add(Me.TabPositionsdaten)
        Me.TabVerfolg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabVerfolg.Location = New System.Drawing.Point(12, 12)
        Me.TabVerfolg.Name = "TabVerfolg"
        Me.TabVerfolg.SelectedIndex = 0
        Me.TabVerfolg.Size = New System.Drawing.Size(968, 688)
        Me.TabVerfolg.TabIndex = 0
        '
        'TabFaktura
        '
        Me.TabFaktura.Controls.Add(Me.CmdZeigePositionen)
        Me.TabFaktura.Controls.Add(Me.CmdEnde)
        Me.TabFaktura.Controls.Add(Me.LblGesamtWert)
        Me.TabFaktura.Controls.Add(Me.CmdStarteSuche)
        Me.TabFaktura.Controls.Add(Me.VFKopfBindingNavigator)
        Me.TabFaktura.Controls.Add(Me.DGVVerfolgKopf)
        Me.TabFaktura.Location = New System.Drawing.Point(4, 25)
        Me.TabFaktura.Name = "TabFaktura"
        Me.TabFaktura.Padding = New System.Windows.Forms.Padding(3)
        Me.TabFaktura.Size = New System.Drawing.Size(960, 659)
        Me.TabFaktura.TabIndex = 0
        Me.TabFaktura.Text = "Angebote / Aufträge"
        Me.TabFaktura.UseVisualStyleBackColor = True
        '
        'CmdZeigePositionen
        '
        Me.CmdZeigePositionen.Location = New System.Drawing.Point(111, 552)
        Me.CmdZeigePositionen.Name = "CmdZeigePositionen"
        Me.CmdZeigePositionen.Size = New System.Drawing.Size(124, 35)
        Me.CmdZeigePositionen.TabIndex = 97
        Me.CmdZeigePositionen.Text = "&Zeige Positionen"
        Me.CmdZeigePositionen.UseVisualStyleBackColor = True
        '
        'CmdEnde
        '
        Me.CmdEnde.Location = New System.Drawing.Point(241, 552)
        Me.CmdEnde.Name = "CmdEnde"
        Me.CmdEnde.Size = New System.Drawing.Size(88, 35)
        Me.CmdEnde.TabIndex = 96
        Me.CmdEnde.Text = "&Ende"
        Me.CmdEnde.UseVisualStyleBackColor = True
        '
        'LblGesamtWert
        '
        Me.LblGesamtWert.AutoSize = True
        Me.LblGesamtWert.Location = New System.Drawing.Point(530, 563)
        Me.LblGesamtWert.Name = "LblGesamtWert"
        Me.LblGesamtWert.Size = New System.Drawing.Size(32, 16)
        Me.LblGesamtWert.TabIndex = 95
        Me.LblGesamtWert.Text = "0.00"
        '
        'CmdStarteSuche
        '
        Me.CmdStarteSuche.Location = New System.Drawing.Point(6, 552)
        Me.CmdStarteSuche.Name = "CmdStarteSuche"
        Me.CmdStarteSuche.Size = New System.Drawing.Size(99, 35)
        Me.CmdStarteSuche.TabIndex = 93
        Me.CmdStarteSuche.Text = "Starte Suche"
        Me.CmdStarteSuche.UseVisualStyleBackColor = True
        '
        'VFKopfBindingNavigator
        '
        Me.VFKopfBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.VFKopfBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.VFKopfBindingNavigator.CountItemFormat = " {0}"
        Me.VFKopfBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.VFKopfBindingNavigator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.VFKopfBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.VFKopfBindingNavigator.Location = New System.Drawing.Point(3, 631)
        Me.VFKopfBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.VFKopfBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.VFKopfBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.VFKopfBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.VFKopfBindingNavigator.Name = "VFKopfBindingNavigator"
        Me.VFKopfBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.VFKopfBindingNavigator.Size = New System.Drawing.Size(954, 25)
        Me.VFKopfBindingNavigator.TabIndex = 90
        Me.VFKopfBindingNavigator.Text = "BindingNavigator1"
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
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(26, 22)
        Me.BindingNavigatorCountItem.Text = " {0}"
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
        'DGVVerfolgKopf
        '
        Me.DGVVerfolgKopf.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVVerfolgKopf.Location = New System.Drawing.Point(6, 6)
        Me.DGVVerfolgKopf.Name = "DGVVerfolgKopf"
        Me.DGVVerfolgKopf.Size = New System.Drawing.Size(948, 524)
        Me.DGVVerfolgKopf.TabIndex = 15
        '
        'TabPositionsdaten
        '
        Me.TabPositionsdaten.Controls.Add(Me.LblNaechsterAuftrag)
        Me.TabPositionsdaten.Controls.Add(Me.BNNaechsterAuftrag)
        Me.TabPositionsdaten.Controls.Add(Me.DGVPositionsdaten)
        Me.TabPositionsdaten.Controls.Add(Me.PnlTxtFelder)
        Me.TabPositionsdaten.Location = New System.Drawing.Point(4, 25)
        Me.TabPositionsdaten.Name = "TabPositionsdaten"
        Me.TabPositionsdaten.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPositionsdaten.Size = New System.Drawing.Size(960, 659)
        Me.TabPositionsdaten.TabIndex = 1
        Me.TabPositionsdaten.Text = "Positionen"
        Me.TabPositionsdaten.UseVisualStyleBackColor = True
        '
        'LblNaechsterAuftrag
        '
        Me.LblNaechsterAuftrag.AutoSize = True
        Me.LblNaechsterAuftrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNaechsterAuftrag.Location = New System.Drawing.Point(273, 635)
        Me.LblNaechsterAuftrag.Name = "LblNaechsterAuftrag"
        Me.LblNaechsterAuftrag.Size = New System.Drawing.Size(118, 16)
        Me.LblNaechsterAuftrag.TabIndex = 77
        Me.LblNaechsterAuftrag.Text = "In Aufträge blättern"
        Me.LblNaechsterAuftrag.Visible = False
        '
        'BNNaechsterAuftrag
        '
        Me.BNNaechsterAuftrag.AddNewItem = Me.BindingNavigatorAddNewItem2
        Me.BNNaechsterAuftrag.CountItem = Me.BindingNavigatorCountItem2
        Me.BNNaechsterAuftrag.DeleteItem = Me.BindingNavigatorDeleteItem2
        Me.BNNaechsterAuftrag.Dock = System.Windows.Forms.DockStyle.None
        Me.BNNaechsterAuftrag.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem2, Me.BindingNavigatorMovePreviousItem2, Me.BindingNavigatorSeparator6, Me.BindingNavigatorPositionItem2, Me.BindingNavigatorCountItem2, Me.BindingNavigatorSeparator7, Me.BindingNavigatorMoveNextItem2, Me.BindingNavigatorMoveLastItem2, Me.BindingNavigatorSeparator8, Me.BindingNavigatorAddNewItem2, Me.BindingNavigatorDeleteItem2, Me.TStripAuftragNr})
        Me.BNNaechsterAuftrag.Location = New System.Drawing.Point(407, 629)
        Me.BNNaechsterAuftrag.MoveFirstItem = Me.BindingNavigatorMoveFirstItem2
        Me.BNNaechsterAuftrag.MoveLastItem = Me.BindingNavigatorMoveLastItem2
        Me.BNNaechsterAuftrag.MoveNextItem = Me.BindingNavigatorMoveNextItem2
        Me.BNNaechsterAuftrag.MovePreviousItem = Me.BindingNavigatorMovePreviousItem2
        Me.BNNaechsterAuftrag.Name = "BNNaechsterAuftrag"
        Me.BNNaechsterAuftrag.PositionItem = Me.BindingNavigatorPositionItem2
        Me.BNNaechsterAuftrag.Size = New System.Drawing.Size(285, 25)
        Me.BNNaechsterAuftrag.TabIndex = 76
        Me.BNNaechsterAuftrag.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem2
        '
        Me.BindingNavigatorAddNewItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem2.Image = CType(resources.GetObject("BindingNavigatorAddNewItem2.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem2.Name = "BindingNavigatorAddNewItem2"
        Me.BindingNavigatorAddNewItem2.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem2.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem2.Text = "Neu hinzufügen"
        Me.BindingNavigatorAddNewItem2.Visible = False
        '
        'BindingNavigatorCountItem2
        '
        Me.BindingNavigatorCountItem2.Name = "BindingNavigatorCountItem2"
        Me.BindingNavigatorCountItem2.Size = New System.Drawing.Size(44, 22)
        Me.BindingNavigatorCountItem2.Text = "von {0}"
        Me.BindingNavigatorCountItem2.ToolTipText = "Die Gesamtanzahl der Elemente."
        '
        'BindingNavigatorDeleteItem2
        '
        Me.BindingNavigatorDeleteItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem2.Image = CType(resources.GetObject("BindingNavigatorDeleteItem2.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem2.Name = "BindingNavigatorDeleteItem2"
        Me.BindingNavigatorDeleteItem2.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem2.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem2.Text = "Löschen"
        Me.BindingNavigatorDeleteItem2.Visible = False
        '
        'BindingNavigatorMoveFirstItem2
        '
        Me.BindingNavigatorMoveFirstItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem2.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem2.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem2.Name = "BindingNavigatorMoveFirstItem2"
        Me.BindingNavigatorMoveFirstItem2.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem2.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem2.Text = "Erste verschieben"
        '
        'BindingNavigatorMovePreviousItem2
        '
        Me.BindingNavigatorMovePreviousItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem2.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem2.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem2.Name = "BindingNavigatorMovePreviousItem2"
        Me.BindingNavigatorMovePreviousItem2.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem2.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem2.Text = "Vorherige verschieben"
        '
        'BindingNavigatorSeparator6
        '
        Me.BindingNavigatorSeparator6.Name = "BindingNavigatorSeparator6"
        Me.BindingNavigatorSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem2
        '
        Me.BindingNavigatorPositionItem2.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem2.AutoSize = False
        Me.BindingNavigatorPositionItem2.Name = "BindingNavigatorPositionItem2"
        Me.BindingNavigatorPositionItem2.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem2.Text = "0"
        Me.BindingNavigatorPositionItem2.ToolTipText = "Aktuelle Position"
        '
        'BindingNavigatorSeparator7
        '
        Me.BindingNavigatorSeparator7.Name = "BindingNavigatorSeparator7"
        Me.BindingNavigatorSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem2
        '
        Me.BindingNavigatorMoveNextItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem2.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem2.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem2.Name = "BindingNavigatorMoveNextItem2"
        Me.BindingNavigatorMoveNextItem2.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem2.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem2.Text = "Nächste verschieben"
        '
        'BindingNavigatorMoveLastItem2
        '
        Me.BindingNavigatorMoveLastItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem2.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem2.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem2.Name = "BindingNavigatorMoveLastItem2"
        Me.BindingNavigatorMoveLastItem2.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem2.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem2.Text = "Letzte verschieben"
        '
        'BindingNavigatorSeparator8
        '
        Me.BindingNavigatorSeparator8.Name = "BindingNavigatorSeparator8"
        Me.BindingNavigatorSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'TStripAuftragNr
        '
        Me.TStripAuftragNr.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TStripAuftragNr.Image = CType(resources.GetObject("TStripAuftragNr.Image"), System.Drawing.Image)
        Me.TStripAuftragNr.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TStripAuftragNr.Name = "TStripAuftragNr"
        Me.TStripAuftragNr.Size = New System.Drawing.Size(67, 22)
        Me.TStripAuftragNr.Text = "Auftrag-Nr."
        '
        'DGVPositionsdaten
        '
        Me.DGVPositionsdaten.AllowUserToAddRows = False
        Me.DGVPositionsdaten.AllowUserToDeleteRows = False
        Me.DGVPositionsdaten.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVPositionsdaten.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DGVPositionsdaten.Location = New System.Drawing.Point(6, 6)
        Me.DGVPositionsdaten.Name = "DGVPositionsdaten"
        Me.DGVPositionsdaten.ReadOnly = True
        Me.DGVPositionsdaten.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVPositionsdaten.Size = New System.Drawing.Size(954, 270)
        Me.DGVPositionsdaten.TabIndex = 75
        '
        'PnlTxtFelder
        '
        Me.PnlTxtFelder.BackColor = System.Drawing.Color.White
        Me.PnlTxtFelder.Controls.Add(Me.Panel2)
        Me.PnlTxtFelder.Controls.Add(Me.TxtArtikelZusatztext)
        Me.PnlTxtFelder.Controls.Add(Me.TxtPosId)
        Me.PnlTxtFelder.Controls.Add(Me.TxtVerfolgId)
        Me.PnlTxtFelder.Controls.Add(Me.TxtLetztePosNr)
        Me.PnlTxtFelder.Controls.Add(Me.TextBox1)
        Me.PnlTxtFelder.Controls.Add(Me.PnlGesamtpreis)
        Me.PnlTxtFelder.Controls.Add(Me.PnlZusatzDaten)
        Me.PnlTxtFelder.Controls.Add(Me.TxtArtikelnummer)
        Me.PnlTxtFelder.Controls.Add(Me.CmbWarengruppe)
        Me.PnlTxtFelder.Controls.Add(Me.CmbEinheit)
        Me.PnlTxtFelder.Controls.Add(Me.TxtRabatt)
        Me.PnlTxtFelder.Controls.Add(Me.TxtGesamtPreis)
        Me.PnlTxtFelder.Controls.Add(Me.TxtEinzelPreis)
        Me.PnlTxtFelder.Controls.Add(Me.TxtMenge)
        Me.PnlTxtFelder.Controls.Add(Me.TxtArtikelbezeichnung)
        Me.PnlTxtFelder.Controls.Add(Me.TxtPosNr)
        Me.PnlTxtFelder.Controls.Add(Me.LblWG)
        Me.PnlTxtFelder.Controls.Add(Me.LblGPreis)
        Me.PnlTxtFelder.Controls.Add(Me.LblRabatt)
        Me.PnlTxtFelder.Controls.Add(Me.LblEPreis)
        Me.PnlTxtFelder.Controls.Add(Me.LblEinheit)
        Me.PnlTxtFelder.Controls.Add(Me.LblMenge)
        Me.PnlTxtFelder.Controls.Add(Me.LblArtikelnummer)
        Me.PnlTxtFelder.Controls.Add(Me.LblPos)
        Me.PnlTxtFelder.Controls.Add(Me.TxtInterneBestNr)
        Me.PnlTxtFelder.Controls.Add(Me.TxtTatsPreise)
        Me.PnlTxtFelder.Location = New System.Drawing.Point(6, 282)
        Me.PnlTxtFelder.Name = "PnlTxtFelder"
        Me.PnlTxtFelder.Size = New System.Drawing.Size(954, 337)
        Me.PnlTxtFelder.TabIndex = 74
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.LblDatensatz)
        Me.Panel2.Controls.Add(Me.BtnMoveLast)
        Me.Panel2.Controls.Add(Me.BtnMoveNext)
        Me.Panel2.Controls.Add(Me.BtnMovePrevious)
        Me.Panel2.Controls.Add(Me.BtnMoveFirst)
        Me.Panel2.Controls.Add(Me.CmdSichern)
        Me.Panel2.Controls.Add(Me.CmdNew)
        Me.Panel2.Controls.Add(Me.CmdZurueck)
        Me.Panel2.Controls.Add(Me.CmdEditPosSichern)
        Me.Panel2.Location = New System.Drawing.Point(4, 279)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(947, 53)
        Me.Panel2.TabIndex = 77
        '
        'LblDatensatz
        '
        Me.LblDatensatz.AutoSize = True
        Me.LblDatensatz.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblDatensatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDatensatz.ForeColor = System.Drawing.Color.Yellow
        Me.LblDatensatz.Location = New System.Drawing.Point(110, 18)
        Me.LblDatensatz.Name = "LblDatensatz"
        Me.LblDatensatz.Size = New System.Drawing.Size(16, 16)
        Me.LblDatensatz.TabIndex = 75
        Me.LblDatensatz.Text = "0"
        '
        'BtnMoveLast
        '
        Me.BtnMoveLast.BackColor = System.Drawing.SystemColors.Control
        Me.BtnMoveLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMoveLast.Location = New System.Drawing.Point(265, 12)
        Me.BtnMoveLast.Name = "BtnMoveLast"
        Me.BtnMoveLast.Size = New System.Drawing.Size(42, 29)
        Me.BtnMoveLast.TabIndex = 14
        Me.BtnMoveLast.Text = ">|"
        Me.BtnMoveLast.UseVisualStyleBackColor = False
        '
        'BtnMoveNext
        '
        Me.BtnMoveNext.BackColor = System.Drawing.SystemColors.Control
        Me.BtnMoveNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMoveNext.Location = New System.Drawing.Point(217, 12)
        Me.BtnMoveNext.Name = "BtnMoveNext"
        Me.BtnMoveNext.Size = New System.Drawing.Size(42, 29)
        Me.BtnMoveNext.TabIndex = 13
        Me.BtnMoveNext.Text = ">"
        Me.BtnMoveNext.UseVisualStyleBackColor = False
        '
        'BtnMovePrevious
        '
        Me.BtnMovePrevious.BackColor = System.Drawing.SystemColors.Control
        Me.BtnMovePrevious.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMovePrevious.Location = New System.Drawing.Point(53, 12)
        Me.BtnMovePrevious.Name = "BtnMovePrevious"
        Me.BtnMovePrevious.Size = New System.Drawing.Size(42, 29)
        Me.BtnMovePrevious.TabIndex = 15
        Me.BtnMovePrevious.Text = "<"
        Me.BtnMovePrevious.UseVisualStyleBackColor = False
        '
        'BtnMoveFirst
        '
        Me.BtnMoveFirst.BackColor = System.Drawing.SystemColors.Control
        Me.BtnMoveFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMoveFirst.Location = New System.Drawing.Point(5, 12)
        Me.BtnMoveFirst.Name = "BtnMoveFirst"
        Me.BtnMoveFirst.Size = New System.Drawing.Size(42, 29)
        Me.BtnMoveFirst.TabIndex = 16
        Me.BtnMoveFirst.Text = "|<"
        Me.BtnMoveFirst.UseVisualStyleBackColor = False
        '
        'CmdSichern
        '
        Me.CmdSichern.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSichern.Location = New System.Drawing.Point(396, 12)
        Me.CmdSichern.Name = "CmdSichern"
        Me.CmdSichern.Size = New System.Drawing.Size(92, 29)
        Me.CmdSichern.TabIndex = 11
        Me.CmdSichern.Text = "Sichern [F2]"
        Me.CmdSichern.UseVisualStyleBackColor = False
        Me.CmdSichern.Visible = False
        '
        'CmdNew
        '
        Me.CmdNew.BackColor = System.Drawing.SystemColors.Control
        Me.CmdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNew.Location = New System.Drawing.Point(313, 12)
        Me.CmdNew.Name = "CmdNew"
        Me.CmdNew.Size = New System.Drawing.Size(77, 29)
        Me.CmdNew.TabIndex = 0
        Me.CmdNew.Text = "Neu [F3]"
        Me.CmdNew.UseVisualStyleBackColor = False
        Me.CmdNew.Visible = False
        '
        'CmdZurueck
        '
        Me.CmdZurueck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdZurueck.Location = New System.Drawing.Point(853, 9)
        Me.CmdZurueck.Name = "CmdZurueck"
        Me.CmdZurueck.Size = New System.Drawing.Size(83, 32)
        Me.CmdZurueck.TabIndex = 20
        Me.CmdZurueck.Text = "<-- zurück"
        Me.CmdZurueck.UseVisualStyleBackColor = True
        '
        'CmdEditPosSichern
        '
        Me.CmdEditPosSichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEditPosSichern.Location = New System.Drawing.Point(730, 9)
        Me.CmdEditPosSichern.Name = "CmdEditPosSichern"
        Me.CmdEditPosSichern.Size = New System.Drawing.Size(117, 32)
        Me.CmdEditPosSichern.TabIndex = 77
        Me.CmdEditPosSichern.Text = "Edit Pos sichern"
        Me.CmdEditPosSichern.UseVisualStyleBackColor = True
        Me.CmdEditPosSichern.Visible = False
        '
        'TxtArtikelZusatztext
        '
        Me.TxtArtikelZusatztext.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArtikelZusatztext.Location = New System.Drawing.Point(54, 85)
        Me.TxtArtikelZusatztext.Multiline = True
        Me.TxtArtikelZusatztext.Name = "TxtArtikelZusatztext"
        Me.TxtArtikelZusatztext.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtArtikelZusatztext.Size = New System.Drawing.Size(368, 188)
        Me.TxtArtikelZusatztext.TabIndex = 11
        '
        'TxtPosId
        '
        Me.TxtPosId.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPosId.Location = New System.Drawing.Point(54, 195)
        Me.TxtPosId.Name = "TxtPosId"
        Me.TxtPosId.Size = New System.Drawing.Size(41, 22)
        Me.TxtPosId.TabIndex = 52
        Me.TxtPosId.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtVerfolgId
        '
        Me.TxtVerfolgId.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVerfolgId.Location = New System.Drawing.Point(54, 141)
        Me.TxtVerfolgId.Name = "TxtVerfolgId"
        Me.TxtVerfolgId.Size = New System.Drawing.Size(41, 22)
        Me.TxtVerfolgId.TabIndex = 51
        Me.TxtVerfolgId.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtVerfolgId.Visible = False
        '
        'TxtLetztePosNr
        '
        Me.TxtLetztePosNr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLetztePosNr.Location = New System.Drawing.Point(54, 85)
        Me.TxtLetztePosNr.Name = "TxtLetztePosNr"
        Me.TxtLetztePosNr.Size = New System.Drawing.Size(41, 22)
        Me.TxtLetztePosNr.TabIndex = 50
        Me.TxtLetztePosNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtLetztePosNr.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(54, 169)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(41, 22)
        Me.TextBox1.TabIndex = 49
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox1.Visible = False
        '
        'PnlGesamtpreis
        '
        Me.PnlGesamtpreis.Controls.Add(Me.TxtTAGNR)
        Me.PnlGesamtpreis.Controls.Add(Me.LblTAGNr)
        Me.PnlGesamtpreis.Controls.Add(Me.CmbWaehrung)
        Me.PnlGesamtpreis.Controls.Add(Me.LblWaehrung)
        Me.PnlGesamtpreis.Controls.Add(Me.TxtNettoGesamtpreis)
        Me.PnlGesamtpreis.Controls.Add(Me.LblNettoGesamtpreis)
        Me.PnlGesamtpreis.Location = New System.Drawing.Point(428, 76)
        Me.PnlGesamtpreis.Name = "PnlGesamtpreis"
        Me.PnlGesamtpreis.Size = New System.Drawing.Size(513, 64)
        Me.PnlGesamtpreis.TabIndex = 48
        Me.PnlGesamtpreis.Visible = False
        '
        'TxtTAGNR
        '
        Me.TxtTAGNR.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTAGNR.Location = New System.Drawing.Point(60, 0)
        Me.TxtTAGNR.MaxLength = 50
        Me.TxtTAGNR.Name = "TxtTAGNR"
        Me.TxtTAGNR.Size = New System.Drawing.Size(178, 22)
        Me.TxtTAGNR.TabIndex = 56
        '
        'LblTAGNr
        '
        Me.LblTAGNr.AutoSize = True
        Me.LblTAGNr.Location = New System.Drawing.Point(3, 5)
        Me.LblTAGNr.Name = "LblTAGNr"
        Me.LblTAGNr.Size = New System.Drawing.Size(63, 16)
        Me.LblTAGNr.TabIndex = 55
        Me.LblTAGNr.Text = "TAG-NR."
        '
        'CmbWaehrung
        '
        Me.CmbWaehrung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbWaehrung.FormattingEnabled = True
        Me.CmbWaehrung.Location = New System.Drawing.Point(60, 37)
        Me.CmbWaehrung.Name = "CmbWaehrung"
        Me.CmbWaehrung.Size = New System.Drawing.Size(124, 24)
        Me.CmbWaehrung.TabIndex = 51
        '
        'LblWaehrung
        '
        Me.LblWaehrung.AutoSize = True
        Me.LblWaehrung.Location = New System.Drawing.Point(3, 42)
        Me.LblWaehrung.Name = "LblWaehrung"
        Me.LblWaehrung.Size = New System.Drawing.Size(62, 16)
        Me.LblWaehrung.TabIndex = 50
        Me.LblWaehrung.Text = "Währung"
        '
        'TxtNettoGesamtpreis
        '
        Me.TxtNettoGesamtpreis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNettoGesamtpreis.Location = New System.Drawing.Point(324, 37)
        Me.TxtNettoGesamtpreis.MaxLength = 50
        Me.TxtNettoGesamtpreis.Name = "TxtNettoGesamtpreis"
        Me.TxtNettoGesamtpreis.ReadOnly = True
        Me.TxtNettoGesamtpreis.Size = New System.Drawing.Size(171, 22)
        Me.TxtNettoGesamtpreis.TabIndex = 49
        '
        'LblNettoGesamtpreis
        '
        Me.LblNettoGesamtpreis.AutoSize = True
        Me.LblNettoGesamtpreis.Location = New System.Drawing.Point(224, 42)
        Me.LblNettoGesamtpreis.Name = "LblNettoGesamtpreis"
        Me.LblNettoGesamtpreis.Size = New System.Drawing.Size(121, 16)
        Me.LblNettoGesamtpreis.TabIndex = 44
        Me.LblNettoGesamtpreis.Text = "Netto-Gesamtpreis"
        '
        'PnlZusatzDaten
        '
        Me.PnlZusatzDaten.Controls.Add(Me.TextBox2)
        Me.PnlZusatzDaten.Controls.Add(Me.LblAbmessung)
        Me.PnlZusatzDaten.Controls.Add(Me.CmbGewichtseinheit)
        Me.PnlZusatzDaten.Controls.Add(Me.LblGewichtseinheit)
        Me.PnlZusatzDaten.Controls.Add(Me.TxtGewicht)
        Me.PnlZusatzDaten.Controls.Add(Me.LblGewicht)
        Me.PnlZusatzDaten.Location = New System.Drawing.Point(428, 235)
        Me.PnlZusatzDaten.Name = "PnlZusatzDaten"
        Me.PnlZusatzDaten.Size = New System.Drawing.Size(495, 38)
        Me.PnlZusatzDaten.TabIndex = 47
        Me.PnlZusatzDaten.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(325, 5)
        Me.TextBox2.MaxLength = 50
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(161, 22)
        Me.TextBox2.TabIndex = 48
        '
        'LblAbmessung
        '
        Me.LblAbmessung.AutoSize = True
        Me.LblAbmessung.Location = New System.Drawing.Point(257, 8)
        Me.LblAbmessung.Name = "LblAbmessung"
        Me.LblAbmessung.Size = New System.Drawing.Size(80, 16)
        Me.LblAbmessung.TabIndex = 47
        Me.LblAbmessung.Text = "Abmessung"
        '
        'CmbGewichtseinheit
        '
        Me.CmbGewichtseinheit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbGewichtseinheit.FormattingEnabled = True
        Me.CmbGewichtseinheit.Location = New System.Drawing.Point(184, 3)
        Me.CmbGewichtseinheit.Name = "CmbGewichtseinheit"
        Me.CmbGewichtseinheit.Size = New System.Drawing.Size(67, 24)
        Me.CmbGewichtseinheit.TabIndex = 46
        '
        'LblGewichtseinheit
        '
        Me.LblGewichtseinheit.AutoSize = True
        Me.LblGewichtseinheit.Location = New System.Drawing.Point(139, 8)
        Me.LblGewichtseinheit.Name = "LblGewichtseinheit"
        Me.LblGewichtseinheit.Size = New System.Drawing.Size(48, 16)
        Me.LblGewichtseinheit.TabIndex = 45
        Me.LblGewichtseinheit.Text = "Einheit"
        '
        'TxtGewicht
        '
        Me.TxtGewicht.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGewicht.Location = New System.Drawing.Point(61, 3)
        Me.TxtGewicht.Name = "TxtGewicht"
        Me.TxtGewicht.Size = New System.Drawing.Size(67, 22)
        Me.TxtGewicht.TabIndex = 44
        Me.TxtGewicht.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblGewicht
        '
        Me.LblGewicht.AutoSize = True
        Me.LblGewicht.Location = New System.Drawing.Point(4, 8)
        Me.LblGewicht.Name = "LblGewicht"
        Me.LblGewicht.Size = New System.Drawing.Size(55, 16)
        Me.LblGewicht.TabIndex = 43
        Me.LblGewicht.Text = "Gewicht"
        '
        'TxtArtikelnummer
        '
        Me.TxtArtikelnummer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArtikelnummer.Location = New System.Drawing.Point(54, 57)
        Me.TxtArtikelnummer.MaxLength = 50
        Me.TxtArtikelnummer.Name = "TxtArtikelnummer"
        Me.TxtArtikelnummer.Size = New System.Drawing.Size(368, 22)
        Me.TxtArtikelnummer.TabIndex = 10
        Me.TxtArtikelnummer.WordWrap = False
        '
        'CmbWarengruppe
        '
        Me.CmbWarengruppe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbWarengruppe.FormattingEnabled = True
        Me.CmbWarengruppe.ItemHeight = 16
        Me.CmbWarengruppe.Location = New System.Drawing.Point(783, 33)
        Me.CmbWarengruppe.Name = "CmbWarengruppe"
        Me.CmbWarengruppe.Size = New System.Drawing.Size(158, 24)
        Me.CmbWarengruppe.TabIndex = 8
        '
        'CmbEinheit
        '
        Me.CmbEinheit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbEinheit.FormattingEnabled = True
        Me.CmbEinheit.Location = New System.Drawing.Point(487, 34)
        Me.CmbEinheit.Name = "CmbEinheit"
        Me.CmbEinheit.Size = New System.Drawing.Size(67, 24)
        Me.CmbEinheit.TabIndex = 4
        '
        'TxtRabatt
        '
        Me.TxtRabatt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRabatt.Location = New System.Drawing.Point(633, 33)
        Me.TxtRabatt.Name = "TxtRabatt"
        Me.TxtRabatt.Size = New System.Drawing.Size(53, 22)
        Me.TxtRabatt.TabIndex = 6
        Me.TxtRabatt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGesamtPreis
        '
        Me.TxtGesamtPreis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGesamtPreis.Location = New System.Drawing.Point(692, 33)
        Me.TxtGesamtPreis.Name = "TxtGesamtPreis"
        Me.TxtGesamtPreis.Size = New System.Drawing.Size(85, 22)
        Me.TxtGesamtPreis.TabIndex = 7
        Me.TxtGesamtPreis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEinzelPreis
        '
        Me.TxtEinzelPreis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEinzelPreis.Location = New System.Drawing.Point(560, 34)
        Me.TxtEinzelPreis.Name = "TxtEinzelPreis"
        Me.TxtEinzelPreis.Size = New System.Drawing.Size(67, 22)
        Me.TxtEinzelPreis.TabIndex = 5
        Me.TxtEinzelPreis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtMenge
        '
        Me.TxtMenge.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMenge.Location = New System.Drawing.Point(428, 34)
        Me.TxtMenge.Name = "TxtMenge"
        Me.TxtMenge.Size = New System.Drawing.Size(42, 22)
        Me.TxtMenge.TabIndex = 3
        Me.TxtMenge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtArtikelbezeichnung
        '
        Me.TxtArtikelbezeichnung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArtikelbezeichnung.Location = New System.Drawing.Point(54, 35)
        Me.TxtArtikelbezeichnung.MaxLength = 50
        Me.TxtArtikelbezeichnung.Name = "TxtArtikelbezeichnung"
        Me.TxtArtikelbezeichnung.Size = New System.Drawing.Size(368, 22)
        Me.TxtArtikelbezeichnung.TabIndex = 2
        '
        'TxtPosNr
        '
        Me.TxtPosNr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPosNr.Location = New System.Drawing.Point(3, 35)
        Me.TxtPosNr.MaxLength = 10
        Me.TxtPosNr.Name = "TxtPosNr"
        Me.TxtPosNr.Size = New System.Drawing.Size(52, 22)
        Me.TxtPosNr.TabIndex = 1
        '
        'LblWG
        '
        Me.LblWG.AutoSize = True
        Me.LblWG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWG.Location = New System.Drawing.Point(780, 9)
        Me.LblWG.Name = "LblWG"
        Me.LblWG.Size = New System.Drawing.Size(91, 16)
        Me.LblWG.TabIndex = 45
        Me.LblWG.Text = "Warengruppe"
        '
        'LblGPreis
        '
        Me.LblGPreis.AutoSize = True
        Me.LblGPreis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGPreis.Location = New System.Drawing.Point(689, 9)
        Me.LblGPreis.Name = "LblGPreis"
        Me.LblGPreis.Size = New System.Drawing.Size(74, 16)
        Me.LblGPreis.TabIndex = 44
        Me.LblGPreis.Text = "G.-Preis (€)"
        '
        'LblRabatt
        '
        Me.LblRabatt.AutoSize = True
        Me.LblRabatt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRabatt.Location = New System.Drawing.Point(627, 9)
        Me.LblRabatt.Name = "LblRabatt"
        Me.LblRabatt.Size = New System.Drawing.Size(71, 16)
        Me.LblRabatt.TabIndex = 43
        Me.LblRabatt.Text = "Rabatt (%)"
        '
        'LblEPreis
        '
        Me.LblEPreis.AutoSize = True
        Me.LblEPreis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEPreis.Location = New System.Drawing.Point(557, 9)
        Me.LblEPreis.Name = "LblEPreis"
        Me.LblEPreis.Size = New System.Drawing.Size(73, 16)
        Me.LblEPreis.TabIndex = 42
        Me.LblEPreis.Text = "E.-Preis (€)"
        '
        'LblEinheit
        '
        Me.LblEinheit.AutoSize = True
        Me.LblEinheit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEinheit.Location = New System.Drawing.Point(484, 9)
        Me.LblEinheit.Name = "LblEinheit"
        Me.LblEinheit.Size = New System.Drawing.Size(48, 16)
        Me.LblEinheit.TabIndex = 41
        Me.LblEinheit.Text = "Einheit"
        '
        'LblMenge
        '
        Me.LblMenge.AutoSize = True
        Me.LblMenge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMenge.Location = New System.Drawing.Point(425, 9)
        Me.LblMenge.Name = "LblMenge"
        Me.LblMenge.Size = New System.Drawing.Size(50, 16)
        Me.LblMenge.TabIndex = 40
        Me.LblMenge.Text = "Menge"
        '
        'LblArtikelnummer
        '
        Me.LblArtikelnummer.AutoSize = True
        Me.LblArtikelnummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblArtikelnummer.Location = New System.Drawing.Point(74, 9)
        Me.LblArtikelnummer.Name = "LblArtikelnummer"
        Me.LblArtikelnummer.Size = New System.Drawing.Size(249, 16)
        Me.LblArtikelnummer.TabIndex = 39
        Me.LblArtikelnummer.Text = "Bezeichnung / Artikelnummer / Zusatztext"
        '
        'LblPos
        '
        Me.LblPos.AutoSize = True
        Me.LblPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPos.Location = New System.Drawing.Point(3, 9)
        Me.LblPos.Name = "LblPos"
        Me.LblPos.Size = New System.Drawing.Size(32, 16)
        Me.LblPos.TabIndex = 38
        Me.LblPos.Text = "Pos"
        '
        'TxtInterneBestNr
        '
        Me.TxtInterneBestNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInterneBestNr.Location = New System.Drawing.Point(54, 251)
        Me.TxtInterneBestNr.Name = "TxtInterneBestNr"
        Me.TxtInterneBestNr.Size = New System.Drawing.Size(368, 22)
        Me.TxtInterneBestNr.TabIndex = 63
        '
        'TxtTatsPreise
        '
        Me.TxtTatsPreise.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTatsPreise.Location = New System.Drawing.Point(54, 223)
        Me.TxtTatsPreise.Name = "TxtTatsPreise"
        Me.TxtTatsPreise.Size = New System.Drawing.Size(368, 22)
        Me.TxtTatsPreise.TabIndex = 65
        '
        'TxtKDID
        '
        Me.TxtKDID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKDID.Location = New System.Drawing.Point(198, 666)
        Me.TxtKDID.Name = "TxtKDID"
        Me.TxtKDID.Size = New System.Drawing.Size(88, 22)
        Me.TxtKDID.TabIndex = 88
        '
        'FrmAuftrage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.TabVerfolg)
        Me.Controls.Add(Me.TxtKDID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmAuftrage"
        Me.Text = "FrmAuftrage"
        Me.TabVerfolg.ResumeLayout(False)
        Me.TabFaktura.ResumeLayout(False)
        Me.TabFaktura.PerformLayout()
        CType(Me.VFKopfBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.VFKopfBindingNavigator.ResumeLayout(False)
        Me.VFKopfBindingNavigator.PerformLayout()
        CType(Me.DGVVerfolgKopf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPositionsdaten.ResumeLayout(False)
        Me.TabPositionsdaten.PerformLayout()
        CType(Me.BNNaechsterAuftrag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BNNaechsterAuftrag.ResumeLayout(False)
        Me.BNNaechsterAuftrag.PerformLayout()
        CType(Me.DGVPositionsdaten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTxtFelder.ResumeLayout(False)
        Me.PnlTxtFelder.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlGesamtpreis.ResumeLayout(False)
        Me.PnlGesamtpreis.PerformLayout()
        Me.PnlZusatzDaten.ResumeLayout(False)
        Me.PnlZusatzDaten.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabVerfolg As System.Windows.Forms.TabControl
    Friend WithEvents TabFaktura As System.Windows.Forms.TabPage
    Friend WithEvents TabPositionsdaten As System.Windows.Forms.TabPage
    Friend WithEvents DGVVerfolgKopf As System.Windows.Forms.DataGridView
    Friend WithEvents TxtKDID As System.Windows.Forms.TextBox
    Friend WithEvents VFKopfBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DGVPositionsdaten As System.Windows.Forms.DataGridView
    Friend WithEvents PnlTxtFelder As System.Windows.Forms.Panel
    Friend WithEvents TxtArtikelZusatztext As System.Windows.Forms.TextBox
    Friend WithEvents TxtPosId As System.Windows.Forms.TextBox
    Friend WithEvents TxtVerfolgId As System.Windows.Forms.TextBox
    Friend WithEvents TxtLetztePosNr As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PnlGesamtpreis As System.Windows.Forms.Panel
    Friend WithEvents TxtTAGNR As System.Windows.Forms.TextBox
    Friend WithEvents LblTAGNr As System.Windows.Forms.Label
    Friend WithEvents CmbWaehrung As System.Windows.Forms.ComboBox
    Friend WithEvents LblWaehrung As System.Windows.Forms.Label
    Friend WithEvents TxtNettoGesamtpreis As System.Windows.Forms.TextBox
    Friend WithEvents LblNettoGesamtpreis As System.Windows.Forms.Label
    Friend WithEvents PnlZusatzDaten As System.Windows.Forms.Panel
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents LblAbmessung As System.Windows.Forms.Label
    Friend WithEvents CmbGewichtseinheit As System.Windows.Forms.ComboBox
    Friend WithEvents LblGewichtseinheit As System.Windows.Forms.Label
    Friend WithEvents TxtGewicht As System.Windows.Forms.TextBox
    Friend WithEvents LblGewicht As System.Windows.Forms.Label
    Friend WithEvents TxtArtikelnummer As System.Windows.Forms.TextBox
    Friend WithEvents CmbWarengruppe As System.Windows.Forms.ComboBox
    Friend WithEvents CmbEinheit As System.Windows.Forms.ComboBox
    Friend WithEvents TxtRabatt As System.Windows.Forms.TextBox
    Friend WithEvents TxtGesamtPreis As System.Windows.Forms.TextBox
    Friend WithEvents TxtEinzelPreis As System.Windows.Forms.TextBox
    Friend WithEvents TxtMenge As System.Windows.Forms.TextBox
    Friend WithEvents TxtArtikelbezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents TxtPosNr As System.Windows.Forms.TextBox
    Friend WithEvents LblWG As System.Windows.Forms.Label
    Friend WithEvents LblGPreis As System.Windows.Forms.Label
    Friend WithEvents LblRabatt As System.Windows.Forms.Label
    Friend WithEvents LblEPreis As System.Windows.Forms.Label
    Friend WithEvents LblEinheit As System.Windows.Forms.Label
    Friend WithEvents LblMenge As System.Windows.Forms.Label
    Friend WithEvents LblArtikelnummer As System.Windows.Forms.Label
    Friend WithEvents LblPos As System.Windows.Forms.Label
    Friend WithEvents TxtInterneBestNr As System.Windows.Forms.TextBox
    Friend WithEvents TxtTatsPreise As System.Windows.Forms.TextBox
    Friend WithEvents LblGesamtWert As System.Windows.Forms.Label
    Friend WithEvents CmdStarteSuche As System.Windows.Forms.Button
    Friend WithEvents CmdEnde As System.Windows.Forms.Button
    Friend WithEvents LblNaechsterAuftrag As System.Windows.Forms.Label
    Friend WithEvents BNNaechsterAuftrag As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem2 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblDatensatz As System.Windows.Forms.Label
    Friend WithEvents BtnMoveLast As System.Windows.Forms.Button
    Friend WithEvents BtnMoveNext As System.Windows.Forms.Button
    Friend WithEvents BtnMovePrevious As System.Windows.Forms.Button
    Friend WithEvents BtnMoveFirst As System.Windows.Forms.Button
    Friend WithEvents CmdSichern As System.Windows.Forms.Button
    Friend WithEvents CmdNew As System.Windows.Forms.Button
    Friend WithEvents CmdZurueck As System.Windows.Forms.Button
    Friend WithEvents CmdEditPosSichern As System.Windows.Forms.Button
    Friend WithEvents TStripAuftragNr As System.Windows.Forms.ToolStripButton
    Friend WithEvents CmdZeigePositionen As System.Windows.Forms.Button
End Class
