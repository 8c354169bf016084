<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRechnung
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BSMain = New System.Windows.Forms.BindingSource(Me.components)
        Me.PDRechnung = New System.Drawing.Printing.PrintDocument()
        Me.TCRechnung = New System.Windows.Forms.TabControl()
        Me.TPEingabe = New System.Windows.Forms.TabPage()
        Me.TPVorschau = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.LBLMengeLabel = New System.Windows.Forms.Label()
        Me.LBLArtNrLabel = New System.Windows.Forms.Label()
        Me.LBLNameLabel = New System.Windows.Forms.Label()
        Me.LBLPreisLabel = New System.Windows.Forms.Label()
        Me.LBLSteuerLabel = New System.Windows.Forms.Label()
        Me.TBMenge = New System.Windows.Forms.TextBox()
        Me.TBArtNr = New System.Windows.Forms.TextBox()
        Me.TBName = New System.Windows.Forms.TextBox()
        Me.TBPreis = New System.Windows.Forms.TextBox()
        Me.CBSteuer = New System.Windows.Forms.ComboBox()
        Me.BTNHinzufuegen = New System.Windows.Forms.Button()
        Me.DGVRechnung = New System.Windows.Forms.DataGridView()
        Me.Menge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ArtNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bezeichnung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Einzelpreis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gesamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Steuer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BTNLeerzeile = New System.Windows.Forms.Button()
        Me.BTNLinie = New System.Windows.Forms.Button()
        Me.BTNZwischensumme = New System.Windows.Forms.Button()
        Me.BTNEntfernen = New System.Windows.Forms.Button()
        Me.BTNNeu = New System.Windows.Forms.Button()
        Me.BTNVorschau = New System.Windows.Forms.Button()
        Me.LBLSumme = New System.Windows.Forms.Label()
        Me.CBDrucker = New System.Windows.Forms.ComboBox()
        Me.PPCVorschau = New System.Windows.Forms.PrintPreviewControl()
        Me.BTNZurueck = New System.Windows.Forms.Button()
        Me.BTNDrucken = New System.Windows.Forms.Button()
        CType(Me.BSMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TCRechnung.SuspendLayout()
        Me.TPEingabe.SuspendLayout()
        Me.TPVorschau.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        CType(Me.DGVRechnung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BSMain
        '
        Me.BSMain.DataSource = GetType(DtsMat)
        Me.BSMain.Position = 0
        '
        'PDRechnung
        '
        Me.PDRechnung.DocumentName = "Rechnung"
        '
        'TCRechnung
        '
        Me.TCRechnung.Controls.Add(Me.TPEingabe)
        Me.TCRechnung.Controls.Add(Me.TPVorschau)
        Me.TCRechnung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TCRechnung.Location = New System.Drawing.Point(0, 0)
        Me.TCRechnung.Name = "TCRechnung"
        Me.TCRechnung.SelectedIndex = 0
        Me.TCRechnung.Size = New System.Drawing.Size(1266, 639)
        Me.TCRechnung.TabIndex = 0
        '
        'TPEingabe
        '
        Me.TPEingabe.Controls.Add(Me.TableLayoutPanel1)
        Me.TPEingabe.Location = New System.Drawing.Point(4, 29)
        Me.TPEingabe.Name = "TPEingabe"
        Me.TPEingabe.Size = New System.Drawing.Size(1258, 606)
        Me.TPEingabe.TabIndex = 0
        Me.TPEingabe.Text = "Eingabe"
        '
        'TPVorschau
        '
        Me.TPVorschau.Controls.Add(Me.PPCVorschau)
        Me.TPVorschau.Controls.Add(Me.FlowLayoutPanel2)
        Me.TPVorschau.Location = New System.Drawing.Point(4, 29)
        Me.TPVorschau.Name = "TPVorschau"
        Me.TPVorschau.Size = New System.Drawing.Size(1258, 606)
        Me.TPVorschau.TabIndex = 1
        Me.TPVorschau.Text = "Vorschau"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 260.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.DGVRechnung, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LBLSumme, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CBDrucker, 1, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1258, 606)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LBLMengeLabel, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LBLArtNrLabel, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LBLNameLabel, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LBLPreisLabel, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LBLSteuerLabel, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TBMenge, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TBArtNr, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TBName, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TBPreis, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.CBSteuer, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.BTNHinzufuegen, 5, 1)
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel2, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1258, 70)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'LBLMengeLabel
        '
        Me.LBLMengeLabel.AutoSize = True
        Me.LBLMengeLabel.Name = "LBLMengeLabel"
        Me.LBLMengeLabel.Text = "Menge"
        '
        'LBLArtNrLabel
        '
        Me.LBLArtNrLabel.AutoSize = True
        Me.LBLArtNrLabel.Name = "LBLArtNrLabel"
        Me.LBLArtNrLabel.Text = "Art.Nr. / EAN"
        '
        'LBLNameLabel
        '
        Me.LBLNameLabel.AutoSize = True
        Me.LBLNameLabel.Name = "LBLNameLabel"
        Me.LBLNameLabel.Text = "Name"
        '
        'LBLPreisLabel
        '
        Me.LBLPreisLabel.AutoSize = True
        Me.LBLPreisLabel.Name = "LBLPreisLabel"
        Me.LBLPreisLabel.Text = "Preis"
        '
        'LBLSteuerLabel
        '
        Me.LBLSteuerLabel.AutoSize = True
        Me.LBLSteuerLabel.Name = "LBLSteuerLabel"
        Me.LBLSteuerLabel.Text = "MwSt %"
        '
        'TBMenge
        '
        Me.TBMenge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBMenge.Name = "TBMenge"
        Me.TBMenge.TabIndex = 0
        '
        'TBArtNr
        '
        Me.TBArtNr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBArtNr.Name = "TBArtNr"
        Me.TBArtNr.TabIndex = 1
        '
        'TBName
        '
        Me.TBName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBName.Name = "TBName"
        Me.TBName.TabIndex = 2
        '
        'TBPreis
        '
        Me.TBPreis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBPreis.Name = "TBPreis"
        Me.TBPreis.TabIndex = 3
        '
        'CBSteuer
        '
        Me.CBSteuer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBSteuer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBSteuer.Name = "CBSteuer"
        Me.CBSteuer.TabIndex = 4
        '
        'BTNHinzufuegen
        '
        Me.BTNHinzufuegen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNHinzufuegen.Name = "BTNHinzufuegen"
        Me.BTNHinzufuegen.TabIndex = 5
        Me.BTNHinzufuegen.Text = "Hinzufügen"
        Me.BTNHinzufuegen.UseVisualStyleBackColor = True
        '
        'DGVRechnung
        '
        Me.DGVRechnung.AllowUserToAddRows = False
        Me.DGVRechnung.AllowUserToDeleteRows = False
        Me.DGVRechnung.AllowUserToResizeRows = False
        Me.DGVRechnung.BackgroundColor = System.Drawing.SystemColors.ControlLight
        Me.DGVRechnung.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVRechnung.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Menge, Me.ArtNr, Me.Bezeichnung, Me.Einzelpreis, Me.Gesamt, Me.Steuer})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVRechnung.DefaultCellStyle = DataGridViewCellStyle1
        Me.DGVRechnung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVRechnung.MultiSelect = False
        Me.DGVRechnung.Name = "DGVRechnung"
        Me.DGVRechnung.ReadOnly = True
        Me.DGVRechnung.RowHeadersVisible = False
        Me.DGVRechnung.RowTemplate.Height = 30
        Me.DGVRechnung.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVRechnung.TabIndex = 1
        '
        'Menge
        '
        Me.Menge.HeaderText = "Menge"
        Me.Menge.Name = "Menge"
        Me.Menge.ReadOnly = True
        '
        'ArtNr
        '
        Me.ArtNr.HeaderText = "Art.Nr."
        Me.ArtNr.Name = "ArtNr"
        Me.ArtNr.ReadOnly = True
        Me.ArtNr.Width = 150
        '
        'Bezeichnung
        '
        Me.Bezeichnung.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Bezeichnung.HeaderText = "Name"
        Me.Bezeichnung.Name = "Bezeichnung"
        Me.Bezeichnung.ReadOnly = True
        '
        'Einzelpreis
        '
        Me.Einzelpreis.HeaderText = "Einzelpreis"
        Me.Einzelpreis.Name = "Einzelpreis"
        Me.Einzelpreis.ReadOnly = True
        Me.Einzelpreis.Width = 130
        '
        'Gesamt
        '
        Me.Gesamt.HeaderText = "Gesamt"
        Me.Gesamt.Name = "Gesamt"
        Me.Gesamt.ReadOnly = True
        Me.Gesamt.Width = 130
        '
        'Steuer
        '
        Me.Steuer.HeaderText = "Steuer"
        Me.Steuer.Name = "Steuer"
        Me.Steuer.ReadOnly = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.BTNLeerzeile)
        Me.FlowLayoutPanel1.Controls.Add(Me.BTNLinie)
        Me.FlowLayoutPanel1.Controls.Add(Me.BTNZwischensumme)
        Me.FlowLayoutPanel1.Controls.Add(Me.BTNEntfernen)
        Me.FlowLayoutPanel1.Controls.Add(Me.BTNNeu)
        Me.FlowLayoutPanel1.Controls.Add(Me.BTNVorschau)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.TabIndex = 2
        '
        'BTNLeerzeile
        '
        Me.BTNLeerzeile.Name = "BTNLeerzeile"
        Me.BTNLeerzeile.Size = New System.Drawing.Size(240, 50)
        Me.BTNLeerzeile.Text = "Leerzeile"
        Me.BTNLeerzeile.UseVisualStyleBackColor = True
        '
        'BTNLinie
        '
        Me.BTNLinie.Name = "BTNLinie"
        Me.BTNLinie.Size = New System.Drawing.Size(240, 50)
        Me.BTNLinie.Text = "Linie"
        Me.BTNLinie.UseVisualStyleBackColor = True
        '
        'BTNZwischensumme
        '
        Me.BTNZwischensumme.Name = "BTNZwischensumme"
        Me.BTNZwischensumme.Size = New System.Drawing.Size(240, 50)
        Me.BTNZwischensumme.Text = "Zwischensumme"
        Me.BTNZwischensumme.UseVisualStyleBackColor = True
        '
        'BTNEntfernen
        '
        Me.BTNEntfernen.Name = "BTNEntfernen"
        Me.BTNEntfernen.Size = New System.Drawing.Size(240, 50)
        Me.BTNEntfernen.Text = "Position entfernen"
        Me.BTNEntfernen.UseVisualStyleBackColor = True
        '
        'BTNNeu
        '
        Me.BTNNeu.Name = "BTNNeu"
        Me.BTNNeu.Size = New System.Drawing.Size(240, 50)
        Me.BTNNeu.Text = "Neu"
        Me.BTNNeu.UseVisualStyleBackColor = True
        '
        'BTNVorschau
        '
        Me.BTNVorschau.Name = "BTNVorschau"
        Me.BTNVorschau.Size = New System.Drawing.Size(240, 50)
        Me.BTNVorschau.Text = "Vorschau"
        Me.BTNVorschau.UseVisualStyleBackColor = True
        '
        'LBLSumme
        '
        Me.LBLSumme.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBLSumme.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLSumme.Name = "LBLSumme"
        Me.LBLSumme.Text = "Summe: 0.00 €"
        Me.LBLSumme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CBDrucker
        '
        Me.CBDrucker.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBDrucker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBDrucker.Name = "CBDrucker"
        Me.CBDrucker.TabIndex = 3
        '
        'PPCVorschau
        '
        Me.PPCVorschau.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PPCVorschau.Document = Me.PDRechnung
        Me.PPCVorschau.Name = "PPCVorschau"
        Me.PPCVorschau.TabIndex = 0
        Me.PPCVorschau.Zoom = 1.0R
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.BTNZurueck)
        Me.FlowLayoutPanel2.Controls.Add(Me.BTNDrucken)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(1258, 60)
        Me.FlowLayoutPanel2.TabIndex = 1
        '
        'BTNZurueck
        '
        Me.BTNZurueck.Name = "BTNZurueck"
        Me.BTNZurueck.Size = New System.Drawing.Size(240, 50)
        Me.BTNZurueck.Text = "Zurück"
        Me.BTNZurueck.UseVisualStyleBackColor = True
        '
        'BTNDrucken
        '
        Me.BTNDrucken.Name = "BTNDrucken"
        Me.BTNDrucken.Size = New System.Drawing.Size(240, 50)
        Me.BTNDrucken.Text = "Drucken"
        Me.BTNDrucken.UseVisualStyleBackColor = True
        '
        'UCRechnung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TCRechnung)
        Me.Name = "UCRechnung"
        Me.Size = New System.Drawing.Size(1266, 639)
        CType(Me.BSMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TCRechnung.ResumeLayout(False)
        Me.TPEingabe.ResumeLayout(False)
        Me.TPVorschau.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        CType(Me.DGVRechnung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BSMain As BindingSource
    Friend WithEvents PDRechnung As System.Drawing.Printing.PrintDocument
    Friend WithEvents TCRechnung As TabControl
    Friend WithEvents TPEingabe As TabPage
    Friend WithEvents TPVorschau As TabPage
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel2 As FlowLayoutPanel
    Friend WithEvents LBLMengeLabel As Label
    Friend WithEvents LBLArtNrLabel As Label
    Friend WithEvents LBLNameLabel As Label
    Friend WithEvents LBLPreisLabel As Label
    Friend WithEvents LBLSteuerLabel As Label
    Friend WithEvents TBMenge As TextBox
    Friend WithEvents TBArtNr As TextBox
    Friend WithEvents TBName As TextBox
    Friend WithEvents TBPreis As TextBox
    Friend WithEvents CBSteuer As ComboBox
    Friend WithEvents BTNHinzufuegen As Button
    Friend WithEvents DGVRechnung As DataGridView
    Friend WithEvents Menge As DataGridViewTextBoxColumn
    Friend WithEvents ArtNr As DataGridViewTextBoxColumn
    Friend WithEvents Bezeichnung As DataGridViewTextBoxColumn
    Friend WithEvents Einzelpreis As DataGridViewTextBoxColumn
    Friend WithEvents Gesamt As DataGridViewTextBoxColumn
    Friend WithEvents Steuer As DataGridViewTextBoxColumn
    Friend WithEvents BTNLeerzeile As Button
    Friend WithEvents BTNLinie As Button
    Friend WithEvents BTNZwischensumme As Button
    Friend WithEvents BTNEntfernen As Button
    Friend WithEvents BTNNeu As Button
    Friend WithEvents BTNVorschau As Button
    Friend WithEvents LBLSumme As Label
    Friend WithEvents CBDrucker As ComboBox
    Friend WithEvents PPCVorschau As PrintPreviewControl
    Friend WithEvents BTNZurueck As Button
    Friend WithEvents BTNDrucken As Button
End Class
