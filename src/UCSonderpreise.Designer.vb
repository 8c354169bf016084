<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCSonderpreise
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
        Me.BSSonderpreis = New System.Windows.Forms.BindingSource(Me.components)
        Me.DGVSonderpreis = New System.Windows.Forms.DataGridView()
        Me.Kunde = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ArtNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Name1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sonderpreis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.BSMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSSonderpreis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVSonderpreis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BSMain
        '
        Me.BSMain.DataSource = GetType(DtsMat)
        Me.BSMain.Position = 0
        '
        'BSSonderpreis
        '
        Me.BSSonderpreis.DataMember = "Sonderpreis"
        Me.BSSonderpreis.DataSource = Me.BSMain
        '
        'DGVSonderpreis
        '
        Me.DGVSonderpreis.AllowUserToAddRows = False
        Me.DGVSonderpreis.AllowUserToDeleteRows = False
        Me.DGVSonderpreis.BackgroundColor = System.Drawing.SystemColors.ControlLight
        Me.DGVSonderpreis.AutoGenerateColumns = False
        Me.DGVSonderpreis.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVSonderpreis.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Kunde, Me.ArtNr, Me.Name1, Me.Sonderpreis})
        Me.DGVSonderpreis.DataSource = Me.BSSonderpreis
        Me.DGVSonderpreis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVSonderpreis.Location = New System.Drawing.Point(0, 0)
        Me.DGVSonderpreis.Name = "DGVSonderpreis"
        Me.DGVSonderpreis.ReadOnly = True
        Me.DGVSonderpreis.RowHeadersVisible = False
        Me.DGVSonderpreis.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVSonderpreis.Size = New System.Drawing.Size(1266, 644)
        Me.DGVSonderpreis.TabIndex = 0
        '
        'Kunde
        '
        Me.Kunde.DataPropertyName = "Kunde"
        Me.Kunde.HeaderText = "Kunde"
        Me.Kunde.Name = "Kunde"
        Me.Kunde.ReadOnly = True
        Me.Kunde.Width = 250
        '
        'ArtNr
        '
        Me.ArtNr.DataPropertyName = "ArtNr"
        Me.ArtNr.HeaderText = "Art Nr"
        Me.ArtNr.Name = "ArtNr"
        Me.ArtNr.ReadOnly = True
        '
        'Name1
        '
        Me.Name1.DataPropertyName = "Name1"
        Me.Name1.HeaderText = "Name1"
        Me.Name1.Name = "Name1"
        Me.Name1.ReadOnly = True
        Me.Name1.Width = 300
        '
        'Sonderpreis
        '
        Me.Sonderpreis.DataPropertyName = "Sonderpreis"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.Sonderpreis.DefaultCellStyle = DataGridViewCellStyle1
        Me.Sonderpreis.HeaderText = "Sonderpreis"
        Me.Sonderpreis.Name = "Sonderpreis"
        Me.Sonderpreis.ReadOnly = True
        Me.Sonderpreis.Width = 120
        '
        'UCSonderpreise
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.DGVSonderpreis)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "UCSonderpreise"
        Me.Size = New System.Drawing.Size(1266, 644)
        CType(Me.BSMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSSonderpreis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVSonderpreis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BSMain As BindingSource
    Friend WithEvents BSSonderpreis As BindingSource
    Friend WithEvents DGVSonderpreis As DataGridView
    Friend WithEvents Kunde As DataGridViewTextBoxColumn
    Friend WithEvents ArtNr As DataGridViewTextBoxColumn
    Friend WithEvents Name1 As DataGridViewTextBoxColumn
    Friend WithEvents Sonderpreis As DataGridViewTextBoxColumn
End Class
