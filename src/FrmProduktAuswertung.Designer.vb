<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProduktAuswertung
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DGVPositionsdaten = New System.Windows.Forms.DataGridView()
        Me.CmbWarengruppe = New System.Windows.Forms.ComboBox()
        Me.CmdEnde = New System.Windows.Forms.Button()
        Me.PnlKunden = New System.Windows.Forms.Panel()
        Me.RBAlleKunden = New System.Windows.Forms.RadioButton()
        Me.RBKundenspezifisch = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RBSucheInAuftraegen = New System.Windows.Forms.RadioButton()
        Me.RBSucheInAngeboten = New System.Windows.Forms.RadioButton()
        Me.CmbJahr = New System.Windows.Forms.ComboBox()
        Me.LblAuswertungsjahr = New System.Windows.Forms.Label()
        Me.LblWarengruppe = New System.Windows.Forms.Label()
        Me.CmbHiddenWarengruppe = New System.Windows.Forms.ComboBox()
        Me.CmdStarteSuche = New System.Windows.Forms.Button()
        Me.LblGesamtAnzahl = New System.Windows.Forms.Label()
        Me.LblTextAnzahl = New System.Windows.Forms.Label()
        Me.CmdZeigeKunde = New System.Windows.Forms.Button()
        CType(Me.DGVPositionsdaten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlKunden.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGVPositionsdaten
        '
        Me.DGVPositionsdaten.AllowUserToAddRows = False
        Me.DGVPositionsdaten.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVPositionsdaten.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVPositionsdaten.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVPositionsdaten.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGVPositionsdaten.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DGVPositionsdaten.Location = New System.Drawing.Point(12, 68)
        Me.DGVPositionsdaten.Name = "DGVPositionsdaten"
        Me.DGVPositionsdaten.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVPositionsdaten.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGVPositionsdaten.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVPositionsdaten.Size = New System.Drawing.Size(954, 526)
        Me.DGVPositionsdaten.TabIndex = 76
        '
        'CmbWarengruppe
        '
        Me.CmbWarengruppe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbWarengruppe.FormattingEnabled = True
        Me.CmbWarengruppe.Location = New System.Drawing.Point(774, 22)
        Me.CmbWarengruppe.Name = "CmbWarengruppe"
        Me.CmbWarengruppe.Size = New System.Drawing.Size(192, 21)
        Me.CmbWarengruppe.TabIndex = 77
        '
        'CmdEnde
        '
        Me.CmdEnde.Location = New System.Drawing.Point(203, 619)
        Me.CmdEnde.Name = "CmdEnde"
        Me.CmdEnde.Size = New System.Drawing.Size(88, 35)
        Me.CmdEnde.TabIndex = 92
        Me.CmdEnde.Text = "&Ende"
        Me.CmdEnde.UseVisualStyleBackColor = True
        '
        'PnlKunden
        '
        Me.PnlKunden.Controls.Add(Me.RBAlleKunden)
        Me.PnlKunden.Controls.Add(Me.RBKundenspezifisch)
        Me.PnlKunden.Location = New System.Drawing.Point(12, 14)
        Me.PnlKunden.Name = "PnlKunden"
        Me.PnlKunden.Size = New System.Drawing.Size(211, 33)
        Me.PnlKunden.TabIndex = 93
        '
        'RBAlleKunden
        '
        Me.RBAlleKunden.AutoSize = True
        Me.RBAlleKunden.Checked = True
        Me.RBAlleKunden.Location = New System.Drawing.Point(120, 3)
        Me.RBAlleKunden.Name = "RBAlleKunden"
        Me.RBAlleKunden.Size = New System.Drawing.Size(82, 17)
        Me.RBAlleKunden.TabIndex = 1
        Me.RBAlleKunden.TabStop = True
        Me.RBAlleKunden.Text = "Alle Kunden"
        Me.RBAlleKunden.UseVisualStyleBackColor = True
        '
        'RBKundenspezifisch
        '
        Me.RBKundenspezifisch.AutoSize = True
        Me.RBKundenspezifisch.Location = New System.Drawing.Point(3, 3)
        Me.RBKundenspezifisch.Name = "RBKundenspezifisch"
        Me.RBKundenspezifisch.Size = New System.Drawing.Size(100, 17)
        Me.RBKundenspezifisch.TabIndex = 0
        Me.RBKundenspezifisch.Text = "Aktueller Kunde"
        Me.RBKundenspezifisch.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RBSucheInAuftraegen)
        Me.Panel1.Controls.Add(Me.RBSucheInAngeboten)
        Me.Panel1.Location = New System.Drawing.Point(229, 15)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(253, 31)
        Me.Panel1.TabIndex = 94
        '
        'RBSucheInAuftraegen
        '
        Me.RBSucheInAuftraegen.AutoSize = True
        Me.RBSucheInAuftraegen.Checked = True
        Me.RBSucheInAuftraegen.Location = New System.Drawing.Point(135, 3)
        Me.RBSucheInAuftraegen.Name = "RBSucheInAuftraegen"
        Me.RBSucheInAuftraegen.Size = New System.Drawing.Size(110, 17)
        Me.RBSucheInAuftraegen.TabIndex = 2
        Me.RBSucheInAuftraegen.TabStop = True
        Me.RBSucheInAuftraegen.Text = "Such in Aufträgen"
        Me.RBSucheInAuftraegen.UseVisualStyleBackColor = True
        '
        'RBSucheInAngeboten
        '
        Me.RBSucheInAngeboten.AutoSize = True
        Me.RBSucheInAngeboten.Location = New System.Drawing.Point(13, 3)
        Me.RBSucheInAngeboten.Name = "RBSucheInAngeboten"
        Me.RBSucheInAngeboten.Size = New System.Drawing.Size(116, 17)
        Me.RBSucheInAngeboten.TabIndex = 1
        Me.RBSucheInAngeboten.Text = "Such in Angeboten"
        Me.RBSucheInAngeboten.UseVisualStyleBackColor = True
        '
        'CmbJahr
        '
        Me.CmbJahr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbJahr.FormattingEnabled = True
        Me.CmbJahr.Location = New System.Drawing.Point(589, 18)
        Me.CmbJahr.Name = "CmbJahr"
        Me.CmbJahr.Size = New System.Drawing.Size(88, 21)
        Me.CmbJahr.TabIndex = 95
        '
        'LblAuswertungsjahr
        '
        Me.LblAuswertungsjahr.AutoSize = True
        Me.LblAuswertungsjahr.Location = New System.Drawing.Point(488, 21)
        Me.LblAuswertungsjahr.Name = "LblAuswertungsjahr"
        Me.LblAuswertungsjahr.Size = New System.Drawing.Size(85, 13)
        Me.LblAuswertungsjahr.TabIndex = 96
        Me.LblAuswertungsjahr.Text = "Auswertungsjahr"
        '
        'LblWarengruppe
        '
        Me.LblWarengruppe.AutoSize = True
        Me.LblWarengruppe.Location = New System.Drawing.Point(696, 22)
        Me.LblWarengruppe.Name = "LblWarengruppe"
        Me.LblWarengruppe.Size = New System.Drawing.Size(72, 13)
        Me.LblWarengruppe.TabIndex = 97
        Me.LblWarengruppe.Text = "Warengruppe"
        '
        'CmbHiddenWarengruppe
        '
        Me.CmbHiddenWarengruppe.FormattingEnabled = True
        Me.CmbHiddenWarengruppe.Location = New System.Drawing.Point(774, 22)
        Me.CmbHiddenWarengruppe.Name = "CmbHiddenWarengruppe"
        Me.CmbHiddenWarengruppe.Size = New System.Drawing.Size(91, 21)
        Me.CmbHiddenWarengruppe.TabIndex = 98
        '
        'CmdStarteSuche
        '
        Me.CmdStarteSuche.Location = New System.Drawing.Point(15, 619)
        Me.CmdStarteSuche.Name = "CmdStarteSuche"
        Me.CmdStarteSuche.Size = New System.Drawing.Size(88, 35)
        Me.CmdStarteSuche.TabIndex = 99
        Me.CmdStarteSuche.Text = "&Starte Suche"
        Me.CmdStarteSuche.UseVisualStyleBackColor = True
        '
        'LblGesamtAnzahl
        '
        Me.LblGesamtAnzahl.AutoSize = True
        Me.LblGesamtAnzahl.Location = New System.Drawing.Point(599, 630)
        Me.LblGesamtAnzahl.Name = "LblGesamtAnzahl"
        Me.LblGesamtAnzahl.Size = New System.Drawing.Size(28, 13)
        Me.LblGesamtAnzahl.TabIndex = 100
        Me.LblGesamtAnzahl.Text = "0.00"
        '
        'LblTextAnzahl
        '
        Me.LblTextAnzahl.AutoSize = True
        Me.LblTextAnzahl.Location = New System.Drawing.Point(491, 630)
        Me.LblTextAnzahl.Name = "LblTextAnzahl"
        Me.LblTextAnzahl.Size = New System.Drawing.Size(82, 13)
        Me.LblTextAnzahl.TabIndex = 101
        Me.LblTextAnzahl.Text = "Anzahl Aufträge"
        '
        'CmdZeigeKunde
        '
        Me.CmdZeigeKunde.Location = New System.Drawing.Point(109, 619)
        Me.CmdZeigeKunde.Name = "CmdZeigeKunde"
        Me.CmdZeigeKunde.Size = New System.Drawing.Size(88, 35)
        Me.CmdZeigeKunde.TabIndex = 102
        Me.CmdZeigeKunde.Text = "&Kunde aufrufen"
        Me.CmdZeigeKunde.UseVisualStyleBackColor = True
        '
        'FrmProduktAuswertung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 666)
        Me.Controls.Add(Me.CmdZeigeKunde)
        Me.Controls.Add(Me.LblTextAnzahl)
        Me.Controls.Add(Me.LblGesamtAnzahl)
        Me.Controls.Add(Me.CmdStarteSuche)
        Me.Controls.Add(Me.CmbWarengruppe)
        Me.Controls.Add(Me.CmbHiddenWarengruppe)
        Me.Controls.Add(Me.LblWarengruppe)
        Me.Controls.Add(Me.LblAuswertungsjahr)
        Me.Controls.Add(Me.CmbJahr)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PnlKunden)
        Me.Controls.Add(Me.CmdEnde)
        Me.Controls.Add(Me.DGVPositionsdaten)
        Me.Name = "FrmProduktAuswertung"
        Me.Text = "FrmProduktAuswertung"
        CType(Me.DGVPositionsdaten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlKunden.ResumeLayout(False)
        Me.PnlKunden.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGVPositionsdaten As System.Windows.Forms.DataGridView
    Friend WithEvents CmbWarengruppe As System.Windows.Forms.ComboBox
    Friend WithEvents CmdEnde As System.Windows.Forms.Button
    Friend WithEvents PnlKunden As System.Windows.Forms.Panel
    Friend WithEvents RBAlleKunden As System.Windows.Forms.RadioButton
    Friend WithEvents RBKundenspezifisch As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RBSucheInAuftraegen As System.Windows.Forms.RadioButton
    Friend WithEvents RBSucheInAngeboten As System.Windows.Forms.RadioButton
    Friend WithEvents CmbJahr As System.Windows.Forms.ComboBox
    Friend WithEvents LblAuswertungsjahr As System.Windows.Forms.Label
    Friend WithEvents LblWarengruppe As System.Windows.Forms.Label
    Friend WithEvents CmbHiddenWarengruppe As System.Windows.Forms.ComboBox
    Friend WithEvents CmdStarteSuche As System.Windows.Forms.Button
    Friend WithEvents LblGesamtAnzahl As System.Windows.Forms.Label
    Friend WithEvents LblTextAnzahl As System.Windows.Forms.Label
    Friend WithEvents CmdZeigeKunde As System.Windows.Forms.Button
End Class
