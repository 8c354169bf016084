<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHaupt
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHaupt))
        Me.MSHaupt = New System.Windows.Forms.MenuStrip()
        Me.MSsperren = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSEANSuche = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSRechnung = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSKundenbestellung = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSSonderpreis = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSEinstellungen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSNeuLaden = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSInventurTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSInventurNeu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSInventurLaden = New System.Windows.Forms.ToolStripMenuItem()
        Me.TCMain = New System.Windows.Forms.TabControl()
        Me.TPLadebildschirm = New System.Windows.Forms.TabPage()
        Me.LBLLadeText = New System.Windows.Forms.Label()
        Me.TPEANSuche = New System.Windows.Forms.TabPage()
        Me.UceanSuche = New MaT.UCEANSuche()
        Me.TPEinstellungen = New System.Windows.Forms.TabPage()
        Me.UcEinstellungen = New MaT.UCEinstellungen()
        Me.TPRechnung = New System.Windows.Forms.TabPage()
        Me.UcRechnung = New MaT.UCRechnung()
        Me.TPKundenbestellung = New System.Windows.Forms.TabPage()
        Me.UcKundenbestellung = New MaT.UCKundenbestellung()
        Me.TPSonderpreis = New System.Windows.Forms.TabPage()
        Me.UcSonderpreise = New MaT.UCSonderpreise()
        Me.TPInventur = New System.Windows.Forms.TabPage()
        Me.UcInventur = New MaT.UCInventur()
        Me.DtsMat = New MaT.DtsMat()
        Me.EinstellungBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MSHaupt.SuspendLayout()
        Me.TCMain.SuspendLayout()
        Me.TPLadebildschirm.SuspendLayout()
        Me.TPEANSuche.SuspendLayout()
        Me.TPEinstellungen.SuspendLayout()
        Me.TPRechnung.SuspendLayout()
        Me.TPKundenbestellung.SuspendLayout()
        Me.TPSonderpreis.SuspendLayout()
        Me.TPInventur.SuspendLayout()
        CType(Me.DtsMat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EinstellungBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MSHaupt
        '
        Me.MSHaupt.ImageScalingSize = New System.Drawing.Size(30, 30)
        Me.MSHaupt.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MSsperren, Me.MSEANSuche, Me.MSRechnung, Me.MSKundenbestellung, Me.MSSonderpreis, Me.MSEinstellungen, Me.MSUpdate, Me.MSNeuLaden, Me.MSInventurTop})
        Me.MSHaupt.Location = New System.Drawing.Point(0, 0)
        Me.MSHaupt.Name = "MSHaupt"
        Me.MSHaupt.Size = New System.Drawing.Size(1351, 40)
        Me.MSHaupt.TabIndex = 0
        Me.MSHaupt.Text = "MenuStrip1"
        '
        'MSsperren
        '
        Me.MSsperren.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSsperren.Image = CType(resources.GetObject("MSsperren.Image"), System.Drawing.Image)
        Me.MSsperren.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MSsperren.Name = "MSsperren"
        Me.MSsperren.Size = New System.Drawing.Size(107, 36)
        Me.MSsperren.Text = "sperren"
        '
        'MSEANSuche
        '
        Me.MSEANSuche.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSEANSuche.Image = CType(resources.GetObject("MSEANSuche.Image"), System.Drawing.Image)
        Me.MSEANSuche.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MSEANSuche.Name = "MSEANSuche"
        Me.MSEANSuche.Size = New System.Drawing.Size(126, 36)
        Me.MSEANSuche.Text = "EANSuche"
        '
        'MSRechnung
        '
        Me.MSRechnung.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSRechnung.Image = CType(resources.GetObject("MSRechnung.Image"), System.Drawing.Image)
        Me.MSRechnung.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MSRechnung.Name = "MSRechnung"
        Me.MSRechnung.Size = New System.Drawing.Size(124, 36)
        Me.MSRechnung.Text = "Rechnung"
        '
        'MSKundenbestellung
        '
        Me.MSKundenbestellung.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSKundenbestellung.Image = CType(resources.GetObject("MSKundenbestellung.Image"), System.Drawing.Image)
        Me.MSKundenbestellung.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MSKundenbestellung.Name = "MSKundenbestellung"
        Me.MSKundenbestellung.Size = New System.Drawing.Size(143, 36)
        Me.MSKundenbestellung.Text = "Bestellungen"
        '
        'MSSonderpreis
        '
        Me.MSSonderpreis.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSSonderpreis.Image = CType(resources.GetObject("MSSonderpreis.Image"), System.Drawing.Image)
        Me.MSSonderpreis.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MSSonderpreis.Name = "MSSonderpreis"
        Me.MSSonderpreis.Size = New System.Drawing.Size(146, 36)
        Me.MSSonderpreis.Text = "Sonderpreise"
        '
        'MSEinstellungen
        '
        Me.MSEinstellungen.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSEinstellungen.Image = CType(resources.GetObject("MSEinstellungen.Image"), System.Drawing.Image)
        Me.MSEinstellungen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MSEinstellungen.Name = "MSEinstellungen"
        Me.MSEinstellungen.Size = New System.Drawing.Size(147, 36)
        Me.MSEinstellungen.Text = "Einstellungen"
        '
        'MSUpdate
        '
        Me.MSUpdate.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSUpdate.Image = CType(resources.GetObject("MSUpdate.Image"), System.Drawing.Image)
        Me.MSUpdate.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MSUpdate.Name = "MSUpdate"
        Me.MSUpdate.Size = New System.Drawing.Size(104, 36)
        Me.MSUpdate.Text = "Update"
        '
        'MSNeuLaden
        '
        Me.MSNeuLaden.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSNeuLaden.Image = CType(resources.GetObject("MSNeuLaden.Image"), System.Drawing.Image)
        Me.MSNeuLaden.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MSNeuLaden.Name = "MSNeuLaden"
        Me.MSNeuLaden.Size = New System.Drawing.Size(126, 36)
        Me.MSNeuLaden.Text = "neu Laden"
        '
        'MSInventurTop
        '
        Me.MSInventurTop.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MSInventurNeu, Me.MSInventurLaden})
        Me.MSInventurTop.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSInventurTop.Image = CType(resources.GetObject("MSInventurTop.Image"), System.Drawing.Image)
        Me.MSInventurTop.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MSInventurTop.Name = "MSInventurTop"
        Me.MSInventurTop.Size = New System.Drawing.Size(112, 36)
        Me.MSInventurTop.Text = "Inventur"
        '
        'MSInventurNeu
        '
        Me.MSInventurNeu.Name = "MSInventurNeu"
        Me.MSInventurNeu.Size = New System.Drawing.Size(118, 26)
        Me.MSInventurNeu.Text = "neu"
        '
        'MSInventurLaden
        '
        Me.MSInventurLaden.Name = "MSInventurLaden"
        Me.MSInventurLaden.Size = New System.Drawing.Size(118, 26)
        Me.MSInventurLaden.Text = "laden"
        '
        'TCMain
        '
        Me.TCMain.Controls.Add(Me.TPLadebildschirm)
        Me.TCMain.Controls.Add(Me.TPEANSuche)
        Me.TCMain.Controls.Add(Me.TPEinstellungen)
        Me.TCMain.Controls.Add(Me.TPRechnung)
        Me.TCMain.Controls.Add(Me.TPKundenbestellung)
        Me.TCMain.Controls.Add(Me.TPSonderpreis)
        Me.TCMain.Controls.Add(Me.TPInventur)
        Me.TCMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TCMain.Location = New System.Drawing.Point(0, 40)
        Me.TCMain.Name = "TCMain"
        Me.TCMain.SelectedIndex = 0
        Me.TCMain.Size = New System.Drawing.Size(1351, 678)
        Me.TCMain.TabIndex = 1
        '
        'TPLadebildschirm
        '
        Me.TPLadebildschirm.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TPLadebildschirm.Controls.Add(Me.LBLLadeText)
        Me.TPLadebildschirm.Location = New System.Drawing.Point(4, 29)
        Me.TPLadebildschirm.Name = "TPLadebildschirm"
        Me.TPLadebildschirm.Padding = New System.Windows.Forms.Padding(3)
        Me.TPLadebildschirm.Size = New System.Drawing.Size(1343, 645)
        Me.TPLadebildschirm.TabIndex = 3
        Me.TPLadebildschirm.Text = "Ladebildschirm"
        '
        'LBLLadeText
        '
        Me.LBLLadeText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLLadeText.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLLadeText.Location = New System.Drawing.Point(8, 3)
        Me.LBLLadeText.Name = "LBLLadeText"
        Me.LBLLadeText.Size = New System.Drawing.Size(1327, 428)
        Me.LBLLadeText.TabIndex = 0
        Me.LBLLadeText.Text = "Daten werden geladen"
        Me.LBLLadeText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TPEANSuche
        '
        Me.TPEANSuche.Controls.Add(Me.UceanSuche)
        Me.TPEANSuche.Location = New System.Drawing.Point(4, 29)
        Me.TPEANSuche.Name = "TPEANSuche"
        Me.TPEANSuche.Padding = New System.Windows.Forms.Padding(3)
        Me.TPEANSuche.Size = New System.Drawing.Size(1343, 645)
        Me.TPEANSuche.TabIndex = 0
        Me.TPEANSuche.Text = "EANSuche"
        Me.TPEANSuche.UseVisualStyleBackColor = True
        '
        'UceanSuche
        '
        Me.UceanSuche.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UceanSuche.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UceanSuche.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UceanSuche.Location = New System.Drawing.Point(3, 3)
        Me.UceanSuche.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UceanSuche.Name = "UceanSuche"
        Me.UceanSuche.Size = New System.Drawing.Size(1337, 639)
        Me.UceanSuche.TabIndex = 0
        '
        'TPEinstellungen
        '
        Me.TPEinstellungen.Controls.Add(Me.UcEinstellungen)
        Me.TPEinstellungen.Location = New System.Drawing.Point(4, 29)
        Me.TPEinstellungen.Name = "TPEinstellungen"
        Me.TPEinstellungen.Padding = New System.Windows.Forms.Padding(3)
        Me.TPEinstellungen.Size = New System.Drawing.Size(1343, 645)
        Me.TPEinstellungen.TabIndex = 1
        Me.TPEinstellungen.Text = "Einstellungen"
        Me.TPEinstellungen.UseVisualStyleBackColor = True
        '
        'UcEinstellungen
        '
        Me.UcEinstellungen.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UcEinstellungen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcEinstellungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcEinstellungen.Location = New System.Drawing.Point(3, 3)
        Me.UcEinstellungen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UcEinstellungen.Name = "UcEinstellungen"
        Me.UcEinstellungen.Size = New System.Drawing.Size(1337, 639)
        Me.UcEinstellungen.TabIndex = 0
        '
        'TPRechnung
        '
        Me.TPRechnung.Controls.Add(Me.UcRechnung)
        Me.TPRechnung.Location = New System.Drawing.Point(4, 29)
        Me.TPRechnung.Name = "TPRechnung"
        Me.TPRechnung.Padding = New System.Windows.Forms.Padding(3)
        Me.TPRechnung.Size = New System.Drawing.Size(1343, 645)
        Me.TPRechnung.TabIndex = 2
        Me.TPRechnung.Text = "Rechnung"
        Me.TPRechnung.UseVisualStyleBackColor = True
        '
        'UcRechnung
        '
        Me.UcRechnung.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UcRechnung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcRechnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcRechnung.Location = New System.Drawing.Point(3, 3)
        Me.UcRechnung.Name = "UcRechnung"
        Me.UcRechnung.Size = New System.Drawing.Size(1337, 639)
        Me.UcRechnung.TabIndex = 0
        '
        'TPKundenbestellung
        '
        Me.TPKundenbestellung.Controls.Add(Me.UcKundenbestellung)
        Me.TPKundenbestellung.Location = New System.Drawing.Point(4, 29)
        Me.TPKundenbestellung.Name = "TPKundenbestellung"
        Me.TPKundenbestellung.Padding = New System.Windows.Forms.Padding(3)
        Me.TPKundenbestellung.Size = New System.Drawing.Size(1343, 645)
        Me.TPKundenbestellung.TabIndex = 4
        Me.TPKundenbestellung.Text = "Kundenbestellung"
        Me.TPKundenbestellung.UseVisualStyleBackColor = True
        '
        'UcKundenbestellung
        '
        Me.UcKundenbestellung._BSFilteredBySupplierIsActivated = False
        Me.UcKundenbestellung.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UcKundenbestellung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcKundenbestellung.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcKundenbestellung.Location = New System.Drawing.Point(3, 3)
        Me.UcKundenbestellung.Name = "UcKundenbestellung"
        Me.UcKundenbestellung.Size = New System.Drawing.Size(1337, 639)
        Me.UcKundenbestellung.TabIndex = 0
        '
        'TPSonderpreis
        '
        Me.TPSonderpreis.Controls.Add(Me.UcSonderpreise)
        Me.TPSonderpreis.Location = New System.Drawing.Point(4, 29)
        Me.TPSonderpreis.Name = "TPSonderpreis"
        Me.TPSonderpreis.Padding = New System.Windows.Forms.Padding(3)
        Me.TPSonderpreis.Size = New System.Drawing.Size(1343, 645)
        Me.TPSonderpreis.TabIndex = 5
        Me.TPSonderpreis.Text = "Sonderpreis"
        Me.TPSonderpreis.UseVisualStyleBackColor = True
        '
        'UcSonderpreise
        '
        Me.UcSonderpreise.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UcSonderpreise.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcSonderpreise.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcSonderpreise.Location = New System.Drawing.Point(3, 3)
        Me.UcSonderpreise.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UcSonderpreise.Name = "UcSonderpreise"
        Me.UcSonderpreise.Size = New System.Drawing.Size(1337, 639)
        Me.UcSonderpreise.TabIndex = 0
        '
        'TPInventur
        '
        Me.TPInventur.Controls.Add(Me.UcInventur)
        Me.TPInventur.Location = New System.Drawing.Point(4, 29)
        Me.TPInventur.Name = "TPInventur"
        Me.TPInventur.Padding = New System.Windows.Forms.Padding(3)
        Me.TPInventur.Size = New System.Drawing.Size(1343, 645)
        Me.TPInventur.TabIndex = 6
        Me.TPInventur.Text = "Inventur"
        Me.TPInventur.UseVisualStyleBackColor = True
        '
        'UcInventur
        '
        Me.UcInventur._FileName = Nothing
        Me.UcInventur.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UcInventur.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcInventur.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcInventur.Location = New System.Drawing.Point(3, 3)
        Me.UcInventur.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UcInventur.Name = "UcInventur"
        Me.UcInventur.Size = New System.Drawing.Size(1337, 639)
        Me.UcInventur.TabIndex = 0
        '
        'DtsMat
        '
        Me.DtsMat.DataSetName = "DtsMat"
        Me.DtsMat.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EinstellungBindingSource
        '
        Me.EinstellungBindingSource.DataMember = "Einstellung"
        Me.EinstellungBindingSource.DataSource = Me.DtsMat
        '
        'frmHaupt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(1351, 718)
        Me.Controls.Add(Me.TCMain)
        Me.Controls.Add(Me.MSHaupt)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MSHaupt
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmHaupt"
        Me.Text = "MaT"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MSHaupt.ResumeLayout(False)
        Me.MSHaupt.PerformLayout()
        Me.TCMain.ResumeLayout(False)
        Me.TPLadebildschirm.ResumeLayout(False)
        Me.TPEANSuche.ResumeLayout(False)
        Me.TPEinstellungen.ResumeLayout(False)
        Me.TPRechnung.ResumeLayout(False)
        Me.TPKundenbestellung.ResumeLayout(False)
        Me.TPSonderpreis.ResumeLayout(False)
        Me.TPInventur.ResumeLayout(False)
        CType(Me.DtsMat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EinstellungBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MSHaupt As MenuStrip
    Friend WithEvents MSsperren As ToolStripMenuItem
    Friend WithEvents MSEANSuche As ToolStripMenuItem
    Friend WithEvents TCMain As TabControl
    Friend WithEvents TPEANSuche As TabPage
    Friend WithEvents TPEinstellungen As TabPage
    Friend WithEvents MSEinstellungen As ToolStripMenuItem
    Friend WithEvents UceanSuche As UCEANSuche
    Friend WithEvents UcEinstellungen As UCEinstellungen
    Friend WithEvents DtsMat As DtsMat
    Friend WithEvents MSUpdate As ToolStripMenuItem
    Friend WithEvents MSRechnung As ToolStripMenuItem
    Friend WithEvents TPRechnung As TabPage
    Friend WithEvents UcRechnung As UCRechnung
    Friend WithEvents EinstellungBindingSource As BindingSource
    Friend WithEvents TPLadebildschirm As TabPage
    Friend WithEvents LBLLadeText As Label
    Friend WithEvents TPKundenbestellung As TabPage
    Friend WithEvents UcKundenbestellung As UCKundenbestellung
    Friend WithEvents TPSonderpreis As TabPage
    Friend WithEvents UcSonderpreise As UCSonderpreise
    Friend WithEvents MSKundenbestellung As ToolStripMenuItem
    Friend WithEvents MSSonderpreis As ToolStripMenuItem
    Friend WithEvents MSNeuLaden As ToolStripMenuItem
    Friend WithEvents MSInventurTop As ToolStripMenuItem
    Friend WithEvents TPInventur As TabPage
    Friend WithEvents UcInventur As UCInventur
    Friend WithEvents MSInventurNeu As ToolStripMenuItem
    Friend WithEvents MSInventurLaden As ToolStripMenuItem
End Class
