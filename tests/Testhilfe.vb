Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Startet frmHaupt so, wie MaT es selbst tut, auf den Beispieldaten aus stubs/ in einem eigenen Ordner,
''' gibt das Passwort in dlgPasswordeingabe ein, füllt Dateidialoge aus und schließt jede andere
''' Meldung, deren Text in Meldungen landet.
''' </summary>
Public Class Testhilfe
    Implements IDisposable

    ''' <summary>
    ''' A fresh folder under the temp path for each instance; Dispose deletes it with everything in
    ''' it.
    ''' </summary>
    Public ReadOnly Ordner As String = Path.Combine(Path.GetTempPath(), "MaT.Tests." & Guid.NewGuid().ToString("N"))
    Public ReadOnly Meldungen As New List(Of String)
    ''' <summary>
    ''' Typed into every password dialog; a test sets another value to provoke a wrong password.
    ''' </summary>
    Public Passwort As String = "geheim"
    ''' <summary>Antworten für Datei- und Ordnerdialoge, der Reihe nach.</summary>
    Public ReadOnly Dateinamen As New Queue(Of String)
    Public Haupt As frmHaupt
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread even inside the message loop of a modal dialog
    ''' or message box, so it can answer them while the test's call waits for them to close.
    ''' </summary>
    Private WithEvents Beantworter As New Timer With {.Interval = 50}

    Public Shared ReadOnly Property StubsOrdner As String
        Get
            Dim Ordner = AppDomain.CurrentDomain.BaseDirectory
            ' Climbs from the folder of the test binaries toward the root until a folder holds a
            ' subfolder named stubs.
            Do Until Directory.Exists(Path.Combine(Ordner, "stubs"))
                Ordner = Path.GetDirectoryName(Ordner.TrimEnd(Path.DirectorySeparatorChar))
            Loop
            Return Path.Combine(Ordner, "stubs")
        End Get
    End Property

    Public Sub New(Optional DateiPasswort As String = "geheim")
        ' Resetting first keeps settings changed by one test from reaching the next.
        Global.MaT.My.MySettings.Default.Reset()
        Directory.CreateDirectory(Ordner)
        If DateiPasswort IsNot Nothing Then SchreibeDatendatei(Path.Combine(Ordner, "MaT.xml"), DateiPasswort)
        Global.MaT.My.MySettings.Default.xmlPfad = Ordner
        Global.MaT.My.MySettings.Default.Updated = True
        Beantworter.Start()
    End Sub

    ''' <summary>Die Beispieldaten, verschlüsselt vom Stand-in des Datenexports.</summary>
    Public Shared Sub SchreibeDatendatei(Datei As String, Passwort As String)
        ' The exit code must be 0, so a failed write stops the test here.
        Assert.Equal(0, Datenexport.Programm.Main({Path.Combine(StubsOrdner, "Beispieldaten.xml"), Datei, Passwort}))
    End Sub

    Public Function Starte() As frmHaupt
        Haupt = New frmHaupt
        ' A password dialog that opens during the start is answered by the timer; DoEvents then
        ' lets pending messages run before the test goes on.
        Haupt.Show()
        Application.DoEvents()
        Return Haupt
    End Function

    ''' <summary>Verarbeitet Nachrichten, bis Bedingung gilt (höchstens 30 Sekunden).</summary>
    Public Shared Sub WarteBis(Bedingung As Func(Of Boolean))
        Dim Ende = Date.Now.AddSeconds(30)
        ' The test runs on the UI thread, so it must keep processing messages while it waits;
        ' after 30 seconds a TimeoutException fails the test.
        Do Until Bedingung()
            If Date.Now > Ende Then Throw New TimeoutException("Bedingung nicht erfüllt")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Klickt einen Menüpunkt von frmHaupt.</summary>
    Public Sub Klicke(Eintrag As ToolStripItem)
        Eintrag.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Gibt Ziffern und Enter wie ein Barcodescanner an ProcessCmdKey des Steuerelements.</summary>
    Public Shared Sub Scanne(Ziel As Control, Code As String)
        Dim Tastendruck = GetType(Control).GetMethod("ProcessCmdKey", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' Each character becomes Keys.D0 plus its digit value, followed by Enter; Val gives 0 for
        ' a non-digit, which would type a 0.
        For Each Taste In Code.Select(Function(c) Keys.D0 + CInt(Val(c))).Concat({Keys.Enter})
            Tastendruck.Invoke(Ziel, {New Message(), Taste})
        Next
    End Sub

    ''' <summary>Löst ein geschütztes On...-Ereignis eines Steuerelements aus, z. B. OnCellClick.</summary>
    Public Shared Sub Loese(Ziel As Control, Ereignis As String, Argumente As EventArgs)
        ' Searches the control's runtime type with the exact argument type, so protected overloads
        ' declared by subclasses, such as OnCellClick of DataGridView, are found.
        Ziel.GetType().GetMethod(Ereignis, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {Argumente.GetType()}, Nothing).Invoke(Ziel, {Argumente})
    End Sub

    Private Sub Beantworter_Tick(sender As Object, e As EventArgs) Handles Beantworter.Tick
        ' ToList copies the forms first, since closing one changes OpenForms during the loop.
        For Each Fenster In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf Fenster Is frmHaupt OrElse Not Fenster.Visible Then Continue For
            Dim Passwortdialog = TryCast(Fenster, dlgPasswordeingabe)
            If Passwortdialog IsNot Nothing Then
                Passwortdialog.TBPasswort.Text = Passwort
                Passwortdialog.BTNOK.PerformClick()
            ElseIf Not BeantworteDateidialog(Fenster) Then
                ' Any other visible form counts as a message: its text is recorded and the form is
                ' closed.
                Meldungen.Add(TextVon(Fenster))
                Fenster.Close()
            End If
        Next
    End Sub

    Private Function BeantworteDateidialog(Fenster As Form) As Boolean
        ' A file or folder dialog is found through the private field owner of its window, which
        ' holds the CommonDialog; any other form gives Nothing and False.
        Dim Feld = Fenster.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim Dialog = TryCast(Feld?.GetValue(Fenster), CommonDialog)
        If Dialog Is Nothing Then Return False
        ' A dialog with no queued answer throws, so a missing answer cannot go unnoticed.
        If Dateinamen.Count = 0 Then Throw New InvalidOperationException("Dialog ohne Antwort: " & Fenster.Text)
        Dim Antwort = Dateinamen.Dequeue()
        Dim Ordnerwahl = TryCast(Dialog, FolderBrowserDialog)
        If Ordnerwahl IsNot Nothing Then
            Ordnerwahl.SelectedPath = Antwort
            ' Setting DialogResult closes the modal folder window as OK once SelectedPath holds
            ' the answer.
            Fenster.DialogResult = DialogResult.OK
        Else
            ' The file name goes into the first editable plain ComboBox; the exact type check
            ' leaves out derived combo boxes.
            AlleSteuerelemente(Fenster).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox)).Text = Antwort
            Fenster.AcceptButton.PerformClick()
        End If
        Return True
    End Function

    Private Shared Iterator Function AlleSteuerelemente(Eltern As Control) As IEnumerable(Of Control)
        For Each Kind As Control In Eltern.Controls
            ' Depth first: each control comes before its children.
            Yield Kind
            For Each Enkel In AlleSteuerelemente(Kind)
                Yield Enkel
            Next
        Next
    End Function

    ''' <summary>Der Text einer Meldung: ihre Labels oder der Text einer MessageBox.</summary>
    Private Shared Function TextVon(Fenster As Form) As String
        ' A message box keeps its text in the private field msgbox_text; any other form gives its
        ' labels joined by spaces.
        Dim Feld = Fenster.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If Feld IsNot Nothing Then Return CStr(Feld.GetValue(Fenster))
        Return String.Join(" ", AlleSteuerelemente(Fenster).OfType(Of Label).Select(Function(l) l.Text))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stops the timer before the form is disposed and the folder deleted, so no tick runs
        ' against them.
        Beantworter.Stop()
        If Haupt IsNot Nothing Then Haupt.Dispose()
        Directory.Delete(Ordner, True)
    End Sub
End Class
