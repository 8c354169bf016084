' Stand-in for the nUpdate updater (not served by any registry): it downloads the update list, compares
' the versions in it with the running one and says what it found. It installs nothing.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Threading
Imports System.Windows.Forms

Namespace Updating
    Public Class UpdateManager
        Public ReadOnly Property UpdateListUri As Uri
        Public ReadOnly Property CurrentVersion As Version

        ''' <summary>Nothing as CurrentVersion takes the version of the program that calls.</summary>
        <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.NoInlining)>
        Public Sub New(UpdateListUri As Uri, PublicKey As String, LanguageCulture As CultureInfo, CurrentVersion As Version)
            Me.UpdateListUri = UpdateListUri
            Me.CurrentVersion = If(CurrentVersion, Reflection.Assembly.GetCallingAssembly().GetName().Version)
        End Sub

        ''' <summary>The newest version in the list when it is newer than the running one, else Nothing.</summary>
        Public Function SearchForUpdates() As Version
            Dim List As String
            Using Client As New Net.WebClient()
                List = Client.DownloadString(UpdateListUri)
            End Using
            Dim Newest = Regex.Matches(List, """Version""\s*:\s*""([0-9.]+)""").Cast(Of Match)().
                Select(Function(m) New Version(m.Groups(1).Value)).DefaultIfEmpty(CurrentVersion).Max()
            Return If(Newest > CurrentVersion, Newest, Nothing)
        End Function
    End Class

    Public Class UpdaterUI
        Private ReadOnly _Manager As UpdateManager

        Public Sub New(Manager As UpdateManager, Context As SynchronizationContext)
            _Manager = Manager
        End Sub

        ''' <summary>Searches and tells the result in a message box.</summary>
        Public Sub ShowUserInterface()
            Dim Text As String
            Try
                Dim Newest = _Manager.SearchForUpdates()
                Text = If(Newest Is Nothing, $"Es gibt keine neue Version (installiert: {_Manager.CurrentVersion}).",
                          $"Eine neue Version {Newest} ist verfügbar (installiert: {_Manager.CurrentVersion}).")
            Catch ex As Exception
                Text = $"Die Suche nach Updates ist fehlgeschlagen: {ex.Message}"
            End Try
            MessageBox.Show(Text, "Update")
        End Sub
    End Class
End Namespace
