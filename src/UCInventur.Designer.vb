<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCInventur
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BSArtikel = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSMain = New System.Windows.Forms.BindingSource(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LBLEANLabel = New System.Windows.Forms.Label()
        Me.LBLArtNrLabel = New System.Windows.Forms.Label()
        Me.LBLNameLabel = New System.Windows.Forms.Label()
        Me.LBLMengeLabel = New System.Windows.Forms.Label()
        Me.LBLEAN = New System.Windows.Forms.Label()
        Me.LBLArtNr = New System.Windows.Forms.Label()
        Me.LBLName1 = New System.Windows.Forms.Label()
        Me.LBLName2 = New System.Windows.Forms.Label()
        Me.LBLMenge = New System.Windows.Forms.Label()
        Me.BTNArtikelsuche = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.BTNImport = New System.Windows.Forms.Button()
        Me.BTNExport = New System.Windows.Forms.Button()
        Me.BTNInventurBeenden = New System.Windows.Forms.Button()
        Me.SCArtikel = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.DGVArtikel = New System.Windows.Forms.DataGridView()
        Me.BTNSucheLoeschen = New System.Windows.Forms.Button()
        Me.TBArtikelSuche = New System.Windows.Forms.TextBox()
        Me.ArtNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EAN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Name1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Zusatz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Menge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TSSLStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSPBFortschritt = New System.Windows.Forms.ToolStripProgressBar()
        CType(Me.BSArtikel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.SCArtikel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SCArtikel.Panel1.SuspendLayout()
        Me.SCArtikel.Panel2.SuspendLayout()
        Me.SCArtikel.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.DGVArtikel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BSArtikel
        '
        Me.BSArtikel.DataMember = "Inventur"
        Me.BSArtikel.DataSource = Me.BSMain
        '
        'BSMain
        '
        Me.BSMain.DataSource = GetType(DtsMat)
        Me.BSMain.Position = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LBLEANLabel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LBLArtNrLabel, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LBLNameLabel, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LBLMengeLabel, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LBLEAN, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LBLArtNr, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LBLName1, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LBLName2, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LBLMenge, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.BTNArtikelsuche, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel1, 1, 5)
        Me.TableLayoutPanel1.SetColumnSpan(Me.FlowLayoutPanel1, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'LBLEANLabel
        '
        Me.LBLEANLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLEANLabel.AutoSize = True
        Me.LBLEANLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLEANLabel.Name = "LBLEANLabel"
        Me.LBLEANLabel.TabIndex = 0
        Me.LBLEANLabel.Text = "EAN"
        Me.LBLEANLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBLArtNrLabel
        '
        Me.LBLArtNrLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLArtNrLabel.AutoSize = True
        Me.LBLArtNrLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLArtNrLabel.Name = "LBLArtNrLabel"
        Me.LBLArtNrLabel.TabIndex = 1
        Me.LBLArtNrLabel.Text = "Art Nr"
        Me.LBLArtNrLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBLNameLabel
        '
        Me.LBLNameLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLNameLabel.AutoSize = True
        Me.LBLNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLNameLabel.Name = "LBLNameLabel"
        Me.LBLNameLabel.TabIndex = 2
        Me.LBLNameLabel.Text = "Name"
        Me.LBLNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBLMengeLabel
        '
        Me.LBLMengeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLMengeLabel.AutoSize = True
        Me.LBLMengeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLMengeLabel.Name = "LBLMengeLabel"
        Me.LBLMengeLabel.TabIndex = 3
        Me.LBLMengeLabel.Text = "Menge"
        Me.LBLMengeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBLEAN
        '
        Me.LBLEAN.AutoSize = True
        Me.LBLEAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBLEAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLEAN.Name = "LBLEAN"
        Me.LBLEAN.TabIndex = 4
        Me.LBLEAN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLArtNr
        '
        Me.LBLArtNr.AutoSize = True
        Me.LBLArtNr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBLArtNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLArtNr.Name = "LBLArtNr"
        Me.LBLArtNr.TabIndex = 5
        Me.LBLArtNr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLName1
        '
        Me.LBLName1.AutoSize = True
        Me.LBLName1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBLName1.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLName1.Name = "LBLName1"
        Me.LBLName1.TabIndex = 6
        Me.LBLName1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLName2
        '
        Me.LBLName2.AutoSize = True
        Me.LBLName2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBLName2.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLName2.Name = "LBLName2"
        Me.LBLName2.TabIndex = 7
        Me.LBLName2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLMenge
        '
        Me.LBLMenge.AutoSize = True
        Me.LBLMenge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBLMenge.Font = New System.Drawing.Font("Microsoft Sans Serif", 99.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLMenge.Name = "LBLMenge"
        Me.LBLMenge.TabIndex = 8
        Me.LBLMenge.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTNArtikelsuche
        '
        Me.BTNArtikelsuche.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BTNArtikelsuche.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNArtikelsuche.Margin = New System.Windows.Forms.Padding(0)
        Me.BTNArtikelsuche.Name = "BTNArtikelsuche"
        Me.BTNArtikelsuche.TabIndex = 9
        Me.BTNArtikelsuche.Text = "Suche"
        Me.BTNArtikelsuche.UseVisualStyleBackColor = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.BTNImport)
        Me.FlowLayoutPanel1.Controls.Add(Me.BTNExport)
        Me.FlowLayoutPanel1.Controls.Add(Me.BTNInventurBeenden)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.TabIndex = 10
        '
        'BTNImport
        '
        Me.BTNImport.AutoSize = True
        Me.BTNImport.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BTNImport.Name = "BTNImport"
        Me.BTNImport.TabIndex = 0
        Me.BTNImport.Text = "Import"
        Me.BTNImport.UseVisualStyleBackColor = False
        '
        'BTNExport
        '
        Me.BTNExport.AutoSize = True
        Me.BTNExport.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BTNExport.Name = "BTNExport"
        Me.BTNExport.TabIndex = 1
        Me.BTNExport.Text = "Export"
        Me.BTNExport.UseVisualStyleBackColor = False
        '
        'BTNInventurBeenden
        '
        Me.BTNInventurBeenden.AutoSize = True
        Me.BTNInventurBeenden.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BTNInventurBeenden.Name = "BTNInventurBeenden"
        Me.BTNInventurBeenden.TabIndex = 2
        Me.BTNInventurBeenden.Text = "Inventur beenden"
        Me.BTNInventurBeenden.UseVisualStyleBackColor = False
        '
        'SCArtikel
        '
        Me.SCArtikel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SCArtikel.Location = New System.Drawing.Point(0, 0)
        Me.SCArtikel.Name = "SCArtikel"
        Me.SCArtikel.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SCArtikel.Panel1
        '
        Me.SCArtikel.Panel1.Controls.Add(Me.TableLayoutPanel2)
        '
        'SCArtikel.Panel2
        '
        Me.SCArtikel.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SCArtikel.Size = New System.Drawing.Size(1266, 622)
        Me.SCArtikel.SplitterDistance = 183
        Me.SCArtikel.TabIndex = 2
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 697.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.DGVArtikel, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.BTNSucheLoeschen, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TBArtikelSuche, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'DGVArtikel
        '
        Me.DGVArtikel.AllowUserToAddRows = False
        Me.DGVArtikel.AllowUserToDeleteRows = False
        Me.DGVArtikel.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.DGVArtikel.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVArtikel.AutoGenerateColumns = False
        Me.DGVArtikel.BackgroundColor = System.Drawing.SystemColors.ControlLight
        Me.DGVArtikel.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVArtikel.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGVArtikel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVArtikel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ArtNr, Me.EAN, Me.Name1, Me.Zusatz, Me.VK, Me.Menge})
        Me.TableLayoutPanel2.SetColumnSpan(Me.DGVArtikel, 2)
        Me.DGVArtikel.DataSource = Me.BSArtikel
        Me.DGVArtikel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVArtikel.Name = "DGVArtikel"
        Me.DGVArtikel.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVArtikel.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGVArtikel.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVArtikel.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGVArtikel.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVArtikel.ShowCellToolTips = False
        Me.DGVArtikel.TabIndex = 12
        '
        'BTNSucheLoeschen
        '
        Me.BTNSucheLoeschen.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.BTNSucheLoeschen.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BTNSucheLoeschen.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BTNSucheLoeschen.Margin = New System.Windows.Forms.Padding(0)
        Me.BTNSucheLoeschen.Name = "BTNSucheLoeschen"
        Me.BTNSucheLoeschen.Size = New System.Drawing.Size(60, 33)
        Me.BTNSucheLoeschen.TabIndex = 11
        Me.BTNSucheLoeschen.Text = "x"
        Me.BTNSucheLoeschen.UseVisualStyleBackColor = False
        '
        'TBArtikelSuche
        '
        Me.TBArtikelSuche.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TBArtikelSuche.Name = "TBArtikelSuche"
        Me.TBArtikelSuche.TabIndex = 0
        '
        'ArtNr
        '
        Me.ArtNr.DataPropertyName = "ArtNr"
        Me.ArtNr.HeaderText = "Art Nr"
        Me.ArtNr.Name = "ArtNr"
        Me.ArtNr.ReadOnly = True
        '
        'EAN
        '
        Me.EAN.DataPropertyName = "EAN"
        Me.EAN.HeaderText = "EAN"
        Me.EAN.Name = "EAN"
        Me.EAN.ReadOnly = True
        Me.EAN.Width = 150
        '
        'Name1
        '
        Me.Name1.DataPropertyName = "Name1"
        Me.Name1.HeaderText = "Name1"
        Me.Name1.Name = "Name1"
        Me.Name1.ReadOnly = True
        Me.Name1.Width = 300
        '
        'Zusatz
        '
        Me.Zusatz.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Zusatz.DataPropertyName = "Zusatz"
        Me.Zusatz.HeaderText = "Zusatz"
        Me.Zusatz.Name = "Zusatz"
        Me.Zusatz.ReadOnly = True
        '
        'VK
        '
        Me.VK.DataPropertyName = "Verkaufspreis"
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.VK.DefaultCellStyle = DataGridViewCellStyle5
        Me.VK.HeaderText = "VK"
        Me.VK.Name = "VK"
        Me.VK.ReadOnly = True
        Me.VK.Width = 80
        '
        'Menge
        '
        Me.Menge.DataPropertyName = "Menge"
        Me.Menge.HeaderText = "Menge"
        Me.Menge.Name = "Menge"
        Me.Menge.ReadOnly = True
        Me.Menge.Width = 80
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSSLStatus, Me.TSPBFortschritt})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.TabIndex = 3
        '
        'TSSLStatus
        '
        Me.TSSLStatus.Name = "TSSLStatus"
        '
        'TSPBFortschritt
        '
        Me.TSPBFortschritt.Name = "TSPBFortschritt"
        Me.TSPBFortschritt.Size = New System.Drawing.Size(300, 16)
        '
        'UCInventur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.SCArtikel)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "UCInventur"
        Me.Size = New System.Drawing.Size(1266, 644)
        CType(Me.BSArtikel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.SCArtikel.Panel1.ResumeLayout(False)
        Me.SCArtikel.Panel2.ResumeLayout(False)
        CType(Me.SCArtikel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SCArtikel.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.DGVArtikel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BSMain As BindingSource
    Friend WithEvents BSArtikel As BindingSource
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents LBLEANLabel As Label
    Friend WithEvents LBLArtNrLabel As Label
    Friend WithEvents LBLNameLabel As Label
    Friend WithEvents LBLMengeLabel As Label
    Friend WithEvents LBLEAN As Label
    Friend WithEvents LBLArtNr As Label
    Friend WithEvents LBLName1 As Label
    Friend WithEvents LBLName2 As Label
    Friend WithEvents LBLMenge As Label
    Friend WithEvents BTNArtikelsuche As Button
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents BTNImport As Button
    Friend WithEvents BTNExport As Button
    Friend WithEvents BTNInventurBeenden As Button
    Friend WithEvents SCArtikel As SplitContainer
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents DGVArtikel As DataGridView
    Friend WithEvents BTNSucheLoeschen As Button
    Friend WithEvents TBArtikelSuche As TextBox
    Friend WithEvents ArtNr As DataGridViewTextBoxColumn
    Friend WithEvents EAN As DataGridViewTextBoxColumn
    Friend WithEvents Name1 As DataGridViewTextBoxColumn
    Friend WithEvents Zusatz As DataGridViewTextBoxColumn
    Friend WithEvents VK As DataGridViewTextBoxColumn
    Friend WithEvents Menge As DataGridViewTextBoxColumn
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents TSSLStatus As ToolStripStatusLabel
    Friend WithEvents TSPBFortschritt As ToolStripProgressBar
End Class
