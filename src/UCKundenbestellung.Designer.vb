<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCKundenbestellung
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
        Me.BSMain = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSKundenbestellung = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSLieferant = New System.Windows.Forms.BindingSource(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LBLLieferant = New System.Windows.Forms.Label()
        Me.LBLEAN = New System.Windows.Forms.Label()
        Me.TBEAN = New System.Windows.Forms.TextBox()
        Me.CCBLieferant = New MaT.CheckedComboBox()
        Me.DGVKundenbestellung = New System.Windows.Forms.DataGridView()
        Me.ArtNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EAN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Name1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Zusatz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EXPLieferant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.BSMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSKundenbestellung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSLieferant, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DGVKundenbestellung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BSMain
        '
        Me.BSMain.DataSource = GetType(DtsMat)
        Me.BSMain.Position = 0
        '
        'BSKundenbestellung
        '
        Me.BSKundenbestellung.DataMember = "Artikel"
        Me.BSKundenbestellung.DataSource = Me.BSMain
        '
        'BSLieferant
        '
        Me.BSLieferant.DataMember = "Lieferant"
        Me.BSLieferant.DataSource = Me.BSMain
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LBLLieferant, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LBLEAN, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TBEAN, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CCBLieferant, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.DGVKundenbestellung, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1266, 644)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'LBLLieferant
        '
        Me.LBLLieferant.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LBLLieferant.AutoSize = True
        Me.LBLLieferant.Location = New System.Drawing.Point(3, 14)
        Me.LBLLieferant.Name = "LBLLieferant"
        Me.LBLLieferant.Size = New System.Drawing.Size(96, 20)
        Me.LBLLieferant.TabIndex = 0
        Me.LBLLieferant.Text = "Lieferanten"
        '
        'LBLEAN
        '
        Me.LBLEAN.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLEAN.AutoSize = True
        Me.LBLEAN.Location = New System.Drawing.Point(303, 14)
        Me.LBLEAN.Name = "LBLEAN"
        Me.LBLEAN.Size = New System.Drawing.Size(74, 20)
        Me.LBLEAN.TabIndex = 1
        Me.LBLEAN.Text = "EAN"
        Me.LBLEAN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBEAN
        '
        Me.TBEAN.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TBEAN.Location = New System.Drawing.Point(383, 11)
        Me.TBEAN.Name = "TBEAN"
        Me.TBEAN.Size = New System.Drawing.Size(880, 26)
        Me.TBEAN.TabIndex = 2
        '
        'CCBLieferant
        '
        Me.CCBLieferant.CheckOnClick = True
        Me.CCBLieferant.DataSource = Me.BSLieferant
        Me.CCBLieferant.DisplayMember = "Name"
        Me.CCBLieferant.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CCBLieferant.FormattingEnabled = True
        Me.CCBLieferant.Location = New System.Drawing.Point(3, 51)
        Me.CCBLieferant.Name = "CCBLieferant"
        Me.CCBLieferant.Size = New System.Drawing.Size(294, 590)
        Me.CCBLieferant.TabIndex = 3
        '
        'DGVKundenbestellung
        '
        Me.DGVKundenbestellung.AllowUserToAddRows = False
        Me.DGVKundenbestellung.AllowUserToDeleteRows = False
        Me.DGVKundenbestellung.AllowUserToResizeRows = False
        Me.DGVKundenbestellung.AutoGenerateColumns = False
        Me.DGVKundenbestellung.BackgroundColor = System.Drawing.SystemColors.ControlLight
        Me.DGVKundenbestellung.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVKundenbestellung.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ArtNr, Me.EAN, Me.Name1, Me.Zusatz, Me.EK, Me.VK, Me.EXPLieferant})
        Me.TableLayoutPanel1.SetColumnSpan(Me.DGVKundenbestellung, 2)
        Me.DGVKundenbestellung.DataSource = Me.BSKundenbestellung
        Me.DGVKundenbestellung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVKundenbestellung.Location = New System.Drawing.Point(303, 51)
        Me.DGVKundenbestellung.MultiSelect = False
        Me.DGVKundenbestellung.Name = "DGVKundenbestellung"
        Me.DGVKundenbestellung.ReadOnly = True
        Me.DGVKundenbestellung.RowHeadersVisible = False
        Me.DGVKundenbestellung.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVKundenbestellung.Size = New System.Drawing.Size(960, 590)
        Me.DGVKundenbestellung.TabIndex = 4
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
        Me.Name1.Width = 250
        '
        'Zusatz
        '
        Me.Zusatz.DataPropertyName = "Zusatz"
        Me.Zusatz.HeaderText = "Zusatz"
        Me.Zusatz.Name = "Zusatz"
        Me.Zusatz.ReadOnly = True
        Me.Zusatz.Width = 150
        '
        'EK
        '
        Me.EK.DataPropertyName = "Einkaufspreis"
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.EK.DefaultCellStyle = DataGridViewCellStyle1
        Me.EK.HeaderText = "EK"
        Me.EK.Name = "EK"
        Me.EK.ReadOnly = True
        Me.EK.Width = 80
        '
        'VK
        '
        Me.VK.DataPropertyName = "Verkaufspreis"
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.VK.DefaultCellStyle = DataGridViewCellStyle2
        Me.VK.HeaderText = "VK"
        Me.VK.Name = "VK"
        Me.VK.ReadOnly = True
        Me.VK.Width = 80
        '
        'EXPLieferant
        '
        Me.EXPLieferant.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.EXPLieferant.DataPropertyName = "EXPLieferant"
        Me.EXPLieferant.HeaderText = "Lieferant"
        Me.EXPLieferant.Name = "EXPLieferant"
        Me.EXPLieferant.ReadOnly = True
        '
        'UCKundenbestellung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "UCKundenbestellung"
        Me.Size = New System.Drawing.Size(1266, 644)
        CType(Me.BSMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSKundenbestellung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSLieferant, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.DGVKundenbestellung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BSMain As BindingSource
    Friend WithEvents BSKundenbestellung As BindingSource
    Friend WithEvents BSLieferant As BindingSource
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents LBLLieferant As Label
    Friend WithEvents LBLEAN As Label
    Friend WithEvents TBEAN As TextBox
    Friend WithEvents CCBLieferant As CheckedComboBox
    Friend WithEvents DGVKundenbestellung As DataGridView
    Friend WithEvents ArtNr As DataGridViewTextBoxColumn
    Friend WithEvents EAN As DataGridViewTextBoxColumn
    Friend WithEvents Name1 As DataGridViewTextBoxColumn
    Friend WithEvents Zusatz As DataGridViewTextBoxColumn
    Friend WithEvents EK As DataGridViewTextBoxColumn
    Friend WithEvents VK As DataGridViewTextBoxColumn
    Friend WithEvents EXPLieferant As DataGridViewTextBoxColumn
End Class
