<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgPasswordeingabe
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
        Me.LBLPasswort = New System.Windows.Forms.Label()
        Me.TBPasswort = New System.Windows.Forms.TextBox()
        Me.BTNOK = New System.Windows.Forms.Button()
        Me.BTNAbbrechen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LBLPasswort
        '
        Me.LBLPasswort.AutoSize = True
        Me.LBLPasswort.Location = New System.Drawing.Point(12, 15)
        Me.LBLPasswort.Name = "LBLPasswort"
        Me.LBLPasswort.Size = New System.Drawing.Size(75, 20)
        Me.LBLPasswort.TabIndex = 0
        Me.LBLPasswort.Text = "Passwort"
        '
        'TBPasswort
        '
        Me.TBPasswort.Location = New System.Drawing.Point(16, 42)
        Me.TBPasswort.Name = "TBPasswort"
        Me.TBPasswort.Size = New System.Drawing.Size(316, 26)
        Me.TBPasswort.TabIndex = 1
        Me.TBPasswort.UseSystemPasswordChar = True
        '
        'BTNOK
        '
        Me.BTNOK.Location = New System.Drawing.Point(120, 84)
        Me.BTNOK.Name = "BTNOK"
        Me.BTNOK.Size = New System.Drawing.Size(100, 34)
        Me.BTNOK.TabIndex = 2
        Me.BTNOK.Text = "OK"
        '
        'BTNAbbrechen
        '
        Me.BTNAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTNAbbrechen.Location = New System.Drawing.Point(232, 84)
        Me.BTNAbbrechen.Name = "BTNAbbrechen"
        Me.BTNAbbrechen.Size = New System.Drawing.Size(100, 34)
        Me.BTNAbbrechen.TabIndex = 3
        Me.BTNAbbrechen.Text = "Abbrechen"
        '
        'dlgPasswordeingabe
        '
        Me.AcceptButton = Me.BTNOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BTNAbbrechen
        Me.ClientSize = New System.Drawing.Size(348, 132)
        Me.Controls.Add(Me.LBLPasswort)
        Me.Controls.Add(Me.TBPasswort)
        Me.Controls.Add(Me.BTNOK)
        Me.Controls.Add(Me.BTNAbbrechen)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgPasswordeingabe"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Passworteingabe"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LBLPasswort As Label
    Friend WithEvents TBPasswort As TextBox
    Friend WithEvents BTNOK As Button
    Friend WithEvents BTNAbbrechen As Button
End Class
