<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCEANSuche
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCEANSuche))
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
        Me.LBLPreisLabel = New System.Windows.Forms.Label()
        Me.LBLEAN = New System.Windows.Forms.Label()
        Me.LBLArtNr = New System.Windows.Forms.Label()
        Me.LBLName1 = New System.Windows.Forms.Label()
        Me.LBLName2 = New System.Windows.Forms.Label()
        Me.LBLPreis = New System.Windows.Forms.Label()
        Me.LBLAuslauf = New System.Windows.Forms.Label()
        Me.BTNArtikelsuche = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.DGVArtikel = New System.Windows.Forms.DataGridView()
        Me.BTNSucheLoeschen = New System.Windows.Forms.Button()
        Me.TBArtikelSuche = New System.Windows.Forms.TextBox()
        Me.ArtNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EAN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Name1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Zusatz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.BSArtikel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.DGVArtikel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BSArtikel
        '
        Me.BSArtikel.AllowNew = True
        Me.BSArtikel.DataMember = "Artikel"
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
        Me.TableLayoutPanel1.Controls.Add(Me.LBLPreisLabel, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LBLEAN, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LBLArtNr, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LBLName1, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LBLName2, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LBLPreis, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LBLAuslauf, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.BTNArtikelsuche, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1266, 457)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'LBLEANLabel
        '
        Me.LBLEANLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLEANLabel.AutoSize = True
        Me.LBLEANLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLEANLabel.Location = New System.Drawing.Point(63, 4)
        Me.LBLEANLabel.Name = "LBLEANLabel"
        Me.LBLEANLabel.Size = New System.Drawing.Size(124, 37)
        Me.LBLEANLabel.TabIndex = 0
        Me.LBLEANLabel.Text = "EAN"
        Me.LBLEANLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBLArtNrLabel
        '
        Me.LBLArtNrLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLArtNrLabel.AutoSize = True
        Me.LBLArtNrLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLArtNrLabel.Location = New System.Drawing.Point(63, 49)
        Me.LBLArtNrLabel.Name = "LBLArtNrLabel"
        Me.LBLArtNrLabel.Size = New System.Drawing.Size(124, 37)
        Me.LBLArtNrLabel.TabIndex = 1
        Me.LBLArtNrLabel.Text = "Art. Nr."
        Me.LBLArtNrLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBLNameLabel
        '
        Me.LBLNameLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLNameLabel.AutoSize = True
        Me.LBLNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLNameLabel.Location = New System.Drawing.Point(63, 140)
        Me.LBLNameLabel.Name = "LBLNameLabel"
        Me.LBLNameLabel.Size = New System.Drawing.Size(124, 37)
        Me.LBLNameLabel.TabIndex = 2
        Me.LBLNameLabel.Text = "Name"
        Me.LBLNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBLPreisLabel
        '
        Me.LBLPreisLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLPreisLabel.AutoSize = True
        Me.LBLPreisLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLPreisLabel.Location = New System.Drawing.Point(63, 357)
        Me.LBLPreisLabel.Name = "LBLPreisLabel"
        Me.LBLPreisLabel.Size = New System.Drawing.Size(124, 37)
        Me.LBLPreisLabel.TabIndex = 3
        Me.LBLPreisLabel.Text = "Preis"
        Me.LBLPreisLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBLEAN
        '
        Me.LBLEAN.AutoSize = True
        Me.LBLEAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBLEAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLEAN.Location = New System.Drawing.Point(193, 0)
        Me.LBLEAN.Name = "LBLEAN"
        Me.LBLEAN.Size = New System.Drawing.Size(1070, 45)
        Me.LBLEAN.TabIndex = 4
        Me.LBLEAN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLArtNr
        '
        Me.LBLArtNr.AutoSize = True
        Me.LBLArtNr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBLArtNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLArtNr.Location = New System.Drawing.Point(193, 45)
        Me.LBLArtNr.Name = "LBLArtNr"
        Me.LBLArtNr.Size = New System.Drawing.Size(1070, 45)
        Me.LBLArtNr.TabIndex = 5
        Me.LBLArtNr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLName1
        '
        Me.LBLName1.AutoSize = True
        Me.LBLName1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBLName1.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLName1.Location = New System.Drawing.Point(193, 90)
        Me.LBLName1.Name = "LBLName1"
        Me.LBLName1.Size = New System.Drawing.Size(1070, 137)
        Me.LBLName1.TabIndex = 6
        Me.LBLName1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLName2
        '
        Me.LBLName2.AutoSize = True
        Me.LBLName2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBLName2.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLName2.Location = New System.Drawing.Point(193, 227)
        Me.LBLName2.Name = "LBLName2"
        Me.LBLName2.Size = New System.Drawing.Size(1070, 68)
        Me.LBLName2.TabIndex = 7
        Me.LBLName2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLPreis
        '
        Me.LBLPreis.AutoSize = True
        Me.LBLPreis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBLPreis.Font = New System.Drawing.Font("Microsoft Sans Serif", 129.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLPreis.Location = New System.Drawing.Point(193, 295)
        Me.LBLPreis.Name = "LBLPreis"
        Me.LBLPreis.Size = New System.Drawing.Size(1070, 162)
        Me.LBLPreis.TabIndex = 8
        Me.LBLPreis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLAuslauf
        '
        Me.LBLAuslauf.AutoSize = True
        Me.LBLAuslauf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBLAuslauf.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLAuslauf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LBLAuslauf.Location = New System.Drawing.Point(63, 227)
        Me.LBLAuslauf.Name = "LBLAuslauf"
        Me.LBLAuslauf.Size = New System.Drawing.Size(124, 68)
        Me.LBLAuslauf.TabIndex = 9
        Me.LBLAuslauf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTNArtikelsuche
        '
        Me.BTNArtikelsuche.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BTNArtikelsuche.BackgroundImage = CType(resources.GetObject("BTNArtikelsuche.BackgroundImage"), System.Drawing.Image)
        Me.BTNArtikelsuche.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BTNArtikelsuche.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNArtikelsuche.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.BTNArtikelsuche.Location = New System.Drawing.Point(0, 0)
        Me.BTNArtikelsuche.Margin = New System.Windows.Forms.Padding(0)
        Me.BTNArtikelsuche.Name = "BTNArtikelsuche"
        Me.BTNArtikelsuche.Size = New System.Drawing.Size(60, 45)
        Me.BTNArtikelsuche.TabIndex = 10
        Me.BTNArtikelsuche.UseVisualStyleBackColor = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TableLayoutPanel2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1266, 644)
        Me.SplitContainer1.SplitterDistance = 183
        Me.SplitContainer1.TabIndex = 2
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 697.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 569.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.DGVArtikel, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.BTNSucheLoeschen, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TBArtikelSuche, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 68.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1266, 183)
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
        Me.DGVArtikel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ArtNr, Me.EAN, Me.VK, Me.Name1, Me.Zusatz})
        Me.TableLayoutPanel2.SetColumnSpan(Me.DGVArtikel, 2)
        Me.DGVArtikel.DataSource = Me.BSArtikel
        Me.DGVArtikel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVArtikel.Location = New System.Drawing.Point(3, 51)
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
        Me.DGVArtikel.Size = New System.Drawing.Size(1260, 129)
        Me.DGVArtikel.TabIndex = 12
        '
        'BTNSucheLoeschen
        '
        Me.BTNSucheLoeschen.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.BTNSucheLoeschen.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BTNSucheLoeschen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BTNSucheLoeschen.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BTNSucheLoeschen.Location = New System.Drawing.Point(697, 7)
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
        Me.TBArtikelSuche.Location = New System.Drawing.Point(3, 11)
        Me.TBArtikelSuche.Name = "TBArtikelSuche"
        Me.TBArtikelSuche.Size = New System.Drawing.Size(691, 26)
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
        'UCEANSuche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "UCEANSuche"
        Me.Size = New System.Drawing.Size(1266, 644)
        CType(Me.BSArtikel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.DGVArtikel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BSMain As BindingSource
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As DataGridViewCheckBoxColumn
    Friend WithEvents BSArtikel As BindingSource
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents LBLEANLabel As Label
    Friend WithEvents LBLArtNrLabel As Label
    Friend WithEvents LBLNameLabel As Label
    Friend WithEvents LBLPreisLabel As Label
    Friend WithEvents LBLEAN As Label
    Friend WithEvents LBLArtNr As Label
    Friend WithEvents LBLName1 As Label
    Friend WithEvents LBLName2 As Label
    Friend WithEvents LBLPreis As Label
    Friend WithEvents LBLAuslauf As Label
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents BTNArtikelsuche As Button
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents BTNSucheLoeschen As Button
    Friend WithEvents TBArtikelSuche As TextBox
    Friend WithEvents DGVArtikel As DataGridView
    Friend WithEvents ArtNr As DataGridViewTextBoxColumn
    Friend WithEvents EAN As DataGridViewTextBoxColumn
    Friend WithEvents VK As DataGridViewTextBoxColumn
    Friend WithEvents Name1 As DataGridViewTextBoxColumn
    Friend WithEvents Zusatz As DataGridViewTextBoxColumn
End Class
