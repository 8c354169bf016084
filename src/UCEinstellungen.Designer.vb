<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCEinstellungen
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
        Me.TBxmlPfad = New System.Windows.Forms.TextBox()
        Me.BSArtikel = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSMain = New System.Windows.Forms.BindingSource(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BTNPfadAendern = New System.Windows.Forms.Button()
        Me.CBSoundEANGefunden = New System.Windows.Forms.CheckBox()
        Me.CBTonGefunden = New System.Windows.Forms.ComboBox()
        Me.BTNSoundGefundenSpielen = New System.Windows.Forms.Button()
        Me.CBSoundEANNichtGefunden = New System.Windows.Forms.CheckBox()
        Me.CBTonNichtGefunden = New System.Windows.Forms.ComboBox()
        Me.BTNSoundNichtGefundenSpielen = New System.Windows.Forms.Button()
        CType(Me.BSArtikel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TBxmlPfad
        '
        Me.TBxmlPfad.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.TBxmlPfad, 2)
        Me.TBxmlPfad.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "xmlPfad", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TBxmlPfad.Location = New System.Drawing.Point(288, 78)
        Me.TBxmlPfad.Name = "TBxmlPfad"
        Me.TBxmlPfad.ReadOnly = True
        Me.TBxmlPfad.Size = New System.Drawing.Size(564, 26)
        Me.TBxmlPfad.TabIndex = 0
        Me.TBxmlPfad.Text = My.MySettings.Default.xmlPfad
        '
        'BSArtikel
        '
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
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TBxmlPfad, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.BTNPfadAendern, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CBSoundEANGefunden, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CBTonGefunden, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.BTNSoundGefundenSpielen, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CBSoundEANNichtGefunden, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CBTonNichtGefunden, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.BTNSoundNichtGefundenSpielen, 2, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 41.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 41.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 41.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 41.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 41.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1143, 765)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(279, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Pfad zur xml Datei"
        '
        'BTNPfadAendern
        '
        Me.BTNPfadAendern.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BTNPfadAendern.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BTNPfadAendern.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BTNPfadAendern.Location = New System.Drawing.Point(923, 74)
        Me.BTNPfadAendern.Name = "BTNPfadAendern"
        Me.BTNPfadAendern.Size = New System.Drawing.Size(152, 34)
        Me.BTNPfadAendern.TabIndex = 6
        Me.BTNPfadAendern.Text = "Pfad ändern"
        Me.BTNPfadAendern.UseVisualStyleBackColor = False
        '
        'CBSoundEANGefunden
        '
        Me.CBSoundEANGefunden.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBSoundEANGefunden.AutoSize = True
        Me.CBSoundEANGefunden.Checked = My.MySettings.Default.PlaySoundEANGefunden
        Me.CBSoundEANGefunden.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "PlaySoundEANGefunden", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CBSoundEANGefunden.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBSoundEANGefunden.Location = New System.Drawing.Point(3, 120)
        Me.CBSoundEANGefunden.Name = "CBSoundEANGefunden"
        Me.CBSoundEANGefunden.Size = New System.Drawing.Size(279, 24)
        Me.CBSoundEANGefunden.TabIndex = 7
        Me.CBSoundEANGefunden.Text = "Sound gefunden"
        Me.CBSoundEANGefunden.UseVisualStyleBackColor = True
        '
        'CBTonGefunden
        '
        Me.CBTonGefunden.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBTonGefunden.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CBTonGefunden.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CBTonGefunden.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SoundEANGefunden", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CBTonGefunden.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CBTonGefunden.FormattingEnabled = True
        Me.CBTonGefunden.Items.AddRange(New Object() {"Sound1", "Sound2", "Sound3", "Sound4", "Sound5", "Sound6", "Sound7", "Sound8", "Sound9", "Sound10", "Sound11", "Sound12", "Sound13", "Sound14"})
        Me.CBTonGefunden.Location = New System.Drawing.Point(288, 122)
        Me.CBTonGefunden.Name = "CBTonGefunden"
        Me.CBTonGefunden.Size = New System.Drawing.Size(279, 28)
        Me.CBTonGefunden.TabIndex = 8
        Me.CBTonGefunden.Text = My.MySettings.Default.SoundEANGefunden
        '
        'BTNSoundGefundenSpielen
        '
        Me.BTNSoundGefundenSpielen.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BTNSoundGefundenSpielen.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BTNSoundGefundenSpielen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BTNSoundGefundenSpielen.Location = New System.Drawing.Point(652, 115)
        Me.BTNSoundGefundenSpielen.Name = "BTNSoundGefundenSpielen"
        Me.BTNSoundGefundenSpielen.Size = New System.Drawing.Size(120, 34)
        Me.BTNSoundGefundenSpielen.TabIndex = 9
        Me.BTNSoundGefundenSpielen.Text = "abspielen"
        Me.BTNSoundGefundenSpielen.UseVisualStyleBackColor = False
        '
        'CBSoundEANNichtGefunden
        '
        Me.CBSoundEANNichtGefunden.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBSoundEANNichtGefunden.AutoSize = True
        Me.CBSoundEANNichtGefunden.Checked = My.MySettings.Default.PlaySoundEANNichtGefunden
        Me.CBSoundEANNichtGefunden.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "PlaySoundEANNichtGefunden", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CBSoundEANNichtGefunden.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBSoundEANNichtGefunden.Location = New System.Drawing.Point(3, 161)
        Me.CBSoundEANNichtGefunden.Name = "CBSoundEANNichtGefunden"
        Me.CBSoundEANNichtGefunden.Size = New System.Drawing.Size(279, 24)
        Me.CBSoundEANNichtGefunden.TabIndex = 10
        Me.CBSoundEANNichtGefunden.Text = "Sound nicht gefunden"
        Me.CBSoundEANNichtGefunden.UseVisualStyleBackColor = True
        '
        'CBTonNichtGefunden
        '
        Me.CBTonNichtGefunden.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBTonNichtGefunden.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CBTonNichtGefunden.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CBTonNichtGefunden.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SoundEANNichtGefunden", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CBTonNichtGefunden.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CBTonNichtGefunden.FormattingEnabled = True
        Me.CBTonNichtGefunden.Items.AddRange(New Object() {"Sound1", "Sound2", "Sound3", "Sound4", "Sound5", "Sound6", "Sound7", "Sound8", "Sound9", "Sound10", "Sound11", "Sound12", "Sound13", "Sound14"})
        Me.CBTonNichtGefunden.Location = New System.Drawing.Point(288, 163)
        Me.CBTonNichtGefunden.Name = "CBTonNichtGefunden"
        Me.CBTonNichtGefunden.Size = New System.Drawing.Size(279, 28)
        Me.CBTonNichtGefunden.TabIndex = 11
        Me.CBTonNichtGefunden.Text = My.MySettings.Default.SoundEANNichtGefunden
        '
        'BTNSoundNichtGefundenSpielen
        '
        Me.BTNSoundNichtGefundenSpielen.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BTNSoundNichtGefundenSpielen.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BTNSoundNichtGefundenSpielen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BTNSoundNichtGefundenSpielen.Location = New System.Drawing.Point(652, 156)
        Me.BTNSoundNichtGefundenSpielen.Name = "BTNSoundNichtGefundenSpielen"
        Me.BTNSoundNichtGefundenSpielen.Size = New System.Drawing.Size(120, 34)
        Me.BTNSoundNichtGefundenSpielen.TabIndex = 12
        Me.BTNSoundNichtGefundenSpielen.Text = "abpielen"
        Me.BTNSoundNichtGefundenSpielen.UseVisualStyleBackColor = False
        '
        'UCEinstellungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "UCEinstellungen"
        Me.Size = New System.Drawing.Size(1143, 765)
        CType(Me.BSArtikel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TBxmlPfad As TextBox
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
    Friend WithEvents DataGridViewCheckBoxColumn1 As DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn2 As DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn3 As DataGridViewCheckBoxColumn
    Friend WithEvents BSArtikel As BindingSource
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents BTNPfadAendern As Button
    Friend WithEvents CBSoundEANGefunden As CheckBox
    Friend WithEvents CBTonGefunden As ComboBox
    Friend WithEvents BTNSoundGefundenSpielen As Button
    Friend WithEvents CBSoundEANNichtGefunden As CheckBox
    Friend WithEvents CBTonNichtGefunden As ComboBox
    Friend WithEvents BTNSoundNichtGefundenSpielen As Button
End Class
