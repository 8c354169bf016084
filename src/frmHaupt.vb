''' <summary>
''' Main window that asks for a password, decrypts the data file into the shared dataset DtsMat,
''' binds the user controls to it and switches hidden-header tab pages from the menu. Files are read
''' and written through CryptoStreams whose Triple DES key and IV both come from _MasterPassword, so
''' every file opened here needs the password given at start. Stock taking either loads an inventory
''' file or copies Artikel rows into Inventur, then clears Artikel and binds UcInventur.
''' UcInventur's events, leaving inventory mode and closing the form write the whole dataset to
''' _InventoryFile. Leaving inventory mode also reloads the data file.
''' </summary>
Public Class frmHaupt
#Region "Variables"
    ''' <summary>
    ''' Path of the main data file, set in frmHaupt_Load by SetxmlFilePath before any read; until
    ''' then File.Exists returns False for it and LoadDts reads nothing.
    ''' </summary>
    Private _xmlFile As String
    ''' <summary>
    ''' Set only when the password dialog returns OK; both stream builders derive their key from it,
    ''' so inventory files share the data file's password.
    ''' </summary>
    Private _MasterPassword As String = String.Empty
    ''' <summary>
    ''' True from SetProgramToInventoryMode until EndInventoryMode; it gates ShowStockTakingTab and
    ''' the save on close.
    ''' </summary>
    Private _InventoryMode As Boolean = False
    ''' <summary>
    ''' An empty value means no inventory file. The two file dialogs set it, and LoadInventory
    ''' resets it on a failed read so that SaveInventory writes nothing.
    ''' </summary>
    Private _InventoryFile As String = ""

    ''' <summary>
    ''' Locks the Windows session; the MSsperren menu item calls it.
    ''' </summary>
    Private Declare Function LockWorkStation Lib "user32.dll" () As Long
#End Region

#Region "Methods_LoadAndSaveDataTables"
    ''' <summary>
    ''' laden der DatenTabelle, in Ziel oder sonst in DtsMat
    ''' </summary>
    Private Sub LoadDts(Optional Ziel As DtsMat = Nothing)
        ' ReloadDts passes its own instance so the bound DtsMat is not filled from a background
        ' thread.
        If Ziel Is Nothing Then Ziel = DtsMat
        ' A missing file leaves the target untouched. Decryption and XML errors are not caught
        ' here and reach the caller, which shows the message.
        If IO.File.Exists(_xmlFile) Then
            Using Stream As Security.Cryptography.CryptoStream = GetDecryptionStream(_xmlFile)
                Ziel.ReadXml(Stream)
            End Using
        End If
    End Sub

    Private Function GetInventoryFile() As Boolean
        Using ofdinventory As New OpenFileDialog With {
            .Filter = "InventurDateien | *.xml*",
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop,
            .Multiselect = False,
            .Title = "Inventur auswählen"}
            With ofdinventory
                If .ShowDialog <> DialogResult.OK Then Return False
                _InventoryFile = .FileName
            End With
        End Using
        Return True
    End Function

    ''' <summary>
    ''' Returns False only when the file exists but cannot be read. A missing file returns True
    ''' without loading anything.
    ''' </summary>
    Private Function LoadInventory() As Boolean
        If IO.File.Exists(_InventoryFile) Then
            ' Clearing first means a failed read leaves DtsMat empty, which is why
            ' LoadStockTakingDts calls LoadDts afterwards.
            DtsMat.Clear()
            Try
                Using Stream As Security.Cryptography.CryptoStream = GetDecryptionStream(_InventoryFile)
                    DtsMat.ReadXml(Stream)
                    Return True
                End Using
            Catch ex As Exception
                ShowAutoClosingMessageBox(GetLoadErrorText(ex, "Passwort von Inventurdatei stimmt nicht mit Valbetia überein"), 1, 18)
                _InventoryFile = ""
                Return False
            End Try
        End If
        Return True
    End Function

    ''' <summary>
    ''' Die Meldung, wenn eine Datei nicht geladen werden konnte: bei einem Datei- oder Zugriffsfehler
    ''' dessen Text, sonst PasswordText.
    ''' </summary>
    Private Shared Function GetLoadErrorText(ex As Exception, PasswordText As String) As String
        ' A locked file raises IOException, and its own message is shown. A wrong password ends in
        ' another exception type, such as a CryptographicException or XmlException, and
        ' PasswordText is shown instead.
        Return If(TypeOf ex Is IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException, ex.Message, PasswordText)
    End Function

    ''' <summary>
    ''' Key and IV are the first 24 and next 8 bytes of one PBKDF2 output (192-bit key, 64-bit
    ''' block). GetEncryptionStream derives them identically, so what it writes can be read here.
    ''' </summary>
    Private Function GetDecryptionStream(File As String) As Security.Cryptography.CryptoStream
        Dim KeyGenerator As New Security.Cryptography.Rfc2898DeriveBytes(_MasterPassword, New Byte() {0, 0, 0, 0, 0, 0, 0, 0})
        Dim TSCCryptoProvider As New Security.Cryptography.TripleDESCryptoServiceProvider
        TSCCryptoProvider.Key = KeyGenerator.GetBytes(TSCCryptoProvider.KeySize \ 8)
        TSCCryptoProvider.IV = KeyGenerator.GetBytes(TSCCryptoProvider.BlockSize \ 8)
        ' FileShare.None holds the file exclusively until the caller disposes the returned stream,
        ' which also closes this FileStream.
        Dim FileStream As New IO.FileStream(File, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
        Return New Security.Cryptography.CryptoStream(FileStream, TSCCryptoProvider.CreateDecryptor, Security.Cryptography.CryptoStreamMode.Read)
    End Function

    ''' <summary>
    ''' Writes every table of DtsMat, not only Inventur. It is called from UcInventur's
    ''' SaveInventoryData event, EndInventoryMode and frmHaupt_Closed.
    ''' </summary>
    Private Sub SaveInventory()
        If _InventoryFile.IsEmpty Then Exit Sub
        If IO.File.Exists(_InventoryFile) Then IO.File.Delete(_InventoryFile)
        Using Stream As Security.Cryptography.CryptoStream = GetEncryptionStream()
            ' Disposing the CryptoStream writes the final padded block; without it the file could
            ' not be decrypted.
            DtsMat.WriteXml(Stream)
        End Using
    End Sub

    ''' <summary>
    ''' Mirrors GetDecryptionStream. It always targets _InventoryFile and never the main data file.
    ''' </summary>
    Private Function GetEncryptionStream() As Security.Cryptography.CryptoStream
        Dim KeyGenerator As New Security.Cryptography.Rfc2898DeriveBytes(_MasterPassword, New Byte() {0, 0, 0, 0, 0, 0, 0, 0})
        Dim TSCCryptoProvider As New Security.Cryptography.TripleDESCryptoServiceProvider
        TSCCryptoProvider.Key = KeyGenerator.GetBytes(TSCCryptoProvider.KeySize \ 8)
        TSCCryptoProvider.IV = KeyGenerator.GetBytes(TSCCryptoProvider.BlockSize \ 8)
        Dim FileStream As New IO.FileStream(_InventoryFile, IO.FileMode.Create, IO.FileAccess.ReadWrite, IO.FileShare.None)
        Return New Security.Cryptography.CryptoStream(FileStream, TSCCryptoProvider.CreateEncryptor, Security.Cryptography.CryptoStreamMode.Write)
    End Function
#End Region

#Region "Sub Mains"
    Private Sub frmHaupt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If Not TCMain.SelectedTab Is TPInventur Then
            'muss button press ans Inventur UserControl weiterleiten
        Else
            UcInventur.Buttonpressed(e)
        End If
    End Sub

    ''' <summary>
    ''' Saves a running stock take when the window closes, so its counts are written.
    ''' </summary>
    Private Sub frmHaupt_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        If _InventoryMode = True Then
            SaveInventory()
        End If
    End Sub

    ''' <summary>
    ''' Settings are upgraded before they are read, the file path is built before its existence
    ''' check, and bindings are set before loading so the grids show the data.
    ''' </summary>
    Private Sub frmHaupt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        HideSearchSplitterOnUCEANSuche()

        CheckForSettingsUpdate()

        SetxmlFilePath()

        HideTabControlHeaders(TCMain)

        HideTabControlHeaders(UcRechnung.TCRechnung)

        HideStatusStrip()

        LoadDGVColumnwidths(UceanSuche.DGVArtikel, My.Settings.DGVArtikelSpaltenBreite)

        LoadDGVColumnwidths(UcKundenbestellung.DGVKundenbestellung, My.Settings.DGVKundenbestellungenBreite)

        LoadDGVColumnwidths(UcSonderpreise.DGVSonderpreis, My.Settings.DGVSonderpreiseBreite)

        LoadDGVColumnwidths(UcInventur.DGVArtikel, My.Settings.DGVInventurSpaltenBreite)

        SetAllDGVBindingSources()

        If IO.File.Exists(_xmlFile) Then
            EnterPasswordAndLoadDts()
        Else
            ShowAutoClosingMessageBox("Die Datendatei wurde nicht gefunden.", 1, 18)
        End If

        ShowEANSearchTab()
    End Sub

    Private Sub HideSearchSplitterOnUCEANSuche()
        UceanSuche.SplitContainer1.Panel1Collapsed = True
    End Sub

    Private Sub CheckForSettingsUpdate()
        ' Updated is False in a fresh user settings store, so Upgrade copies the earlier values
        ' once and the flag stops it repeating.
        If My.Settings.Updated = False Then
            My.Settings.Upgrade()
            My.Settings.Updated = True
        End If
    End Sub

    Private Sub SetxmlFilePath()
        ' For example, xmlPfad "D:\Daten" gives "D:\Daten\MaT.xml".
        _xmlFile = String.Format("{0}\MaT.xml", My.Settings.xmlPfad)
    End Sub

    ''' <summary>
    ''' Shrinking the tab items to a height of 1 hides the headers, so pages change only through
    ''' SelectedTab in code.
    ''' </summary>
    Private Sub HideTabControlHeaders(TC As TabControl)
        With TC
            .SuspendLayout()
            .SizeMode = TabSizeMode.Fixed
            .ItemSize = New Size(0, 1)
            .Appearance = TabAppearance.Buttons
            .ResumeLayout()
        End With
    End Sub

    Private Sub HideStatusStrip()
        UcInventur.StatusStrip1.Visible = False
    End Sub

    ''' <summary>
    ''' UcInventur is bound later in SetInventoryBindingSource.
    ''' </summary>
    Private Sub SetAllDGVBindingSources()
        UceanSuche.BSMain.DataSource = DtsMat
        UcRechnung.BSMain.DataSource = DtsMat
        UcEinstellungen.BSMain.DataSource = DtsMat
        UcKundenbestellung.BSMain.DataSource = DtsMat
        UcSonderpreise.BSMain.DataSource = DtsMat
    End Sub

    ''' <summary>
    ''' On cancel neither password nor data is loaded and the form opens empty. Any load exception
    ''' is reported as a wrong password.
    ''' </summary>
    Private Sub EnterPasswordAndLoadDts()
        Using NewPassword As dlgPasswordeingabe = New dlgPasswordeingabe
            With NewPassword
                If .ShowDialog = DialogResult.OK Then
                    _MasterPassword = ._Password
                Else
                    Exit Sub
                End If
            End With
        End Using

        Try
            LoadDts()
        Catch ex As Exception
            ShowAutoClosingMessageBox("Es wurde ein falsches Passwort eingegeben", 1, 18)
        End Try
    End Sub
#End Region

#Region "Menustrip Clicks"
    ''' <summary>
    ''' Select Case True takes the first Case whose expression is True, here the menu item that is
    ''' the sender by reference.
    ''' </summary>
    Private Sub MSItem_Click(sender As Object, e As EventArgs) Handles MSsperren.Click,
        MSEANSuche.Click, MSRechnung.Click, MSEinstellungen.Click, MSUpdate.Click,
        MSKundenbestellung.Click, MSSonderpreis.Click, MSNeuLaden.Click, MSInventurLaden.Click,
        MSInventurNeu.Click, MSInventurTop.Click


        Select Case True
            Case sender Is MSsperren
                LockWorkStation()
                Exit Sub

            Case sender Is MSEANSuche
                ShowEANSearchTab()
            Case sender Is MSRechnung
                ShowInvoiceTab()
            Case sender Is MSEinstellungen
                ShowSettingsTab()
            Case sender Is MSUpdate
                SearchForUpdates()
            Case sender Is MSKundenbestellung
                ShowCustomerOrderTab()
            Case sender Is MSSonderpreis
                ShowSpecialPricesTab()
            Case sender Is MSNeuLaden
                ReloadDts()
            Case sender Is MSInventurLaden
                LoadStockTakingDts()
            Case sender Is MSInventurNeu
                StartNewStockTaking()
            Case sender Is MSInventurTop
                ShowStockTakingTab()
            Case Else

        End Select
    End Sub

    Private Sub ShowEANSearchTab()
        TCMain.SelectedTab = TPEANSuche
        ActiveControl = UceanSuche
    End Sub

    ''' <summary>
    ''' Outside inventory mode the menu item does nothing, so the empty inventory page never shows.
    ''' </summary>
    Private Sub ShowStockTakingTab()
        If _InventoryMode = False Then
            Exit Sub
        End If
        If _InventoryMode = True Then
            TCMain.SelectedTab = TPInventur
        End If
    End Sub

    Private Sub LoadStockTakingDts()
        If GetInventoryFile() = False Then
            ShowAutoClosingMessageBox("Es wurde keine Datei ausgewählt.", 1, 18)
            Exit Sub
        End If
        ' A failed inventory read has emptied DtsMat, so the normal article data is reloaded and
        ' the mode is not entered.
        If LoadInventory() = False Then
            LoadDts()
            Exit Sub
        End If
        SetProgramToInventoryMode()
    End Sub

    ''' <summary>
    ''' Copies from the Artikel table already in memory. The new file is first written by
    ''' SaveInventory.
    ''' </summary>
    Private Sub StartNewStockTaking()
        If GetSavePathForInventoryFile() = False Then
            ShowAutoClosingMessageBox("Es wurde keine Datei ausgewählt.", 1, 18)
            Exit Sub
        End If
        CopyArticleData()
        SetProgramToInventoryMode()
    End Sub

    ''' <summary>
    ''' The order matters: handlers and file name go to UcInventur first, Artikel is cleared before
    ''' binding, and the tab is shown last because ShowStockTakingTab needs _InventoryMode.
    ''' </summary>
    Private Sub SetProgramToInventoryMode()
        AddHandler UcInventur.SaveInventoryData, AddressOf SaveInventory
        AddHandler UcInventur.ExitInventoryMode, AddressOf EndInventoryMode
        UcInventur._FileName = _InventoryFile

        _InventoryMode = True

        ' Hiding these items keeps a second entry from adding the event handlers twice.
        MSInventurLaden.Visible = False
        MSInventurNeu.Visible = False

        ' ReloadDts would clear the inventory rows and load the data file over them.
        HideOrShowReloadStrip(False)

        HideSearchSplitterOnUCInventur()

        ' Only Artikel is emptied. Inventur and the other tables stay and are saved with the
        ' inventory.
        UnloadOriginalArticleData()

        SetInventoryBindingSource()

        ShowStockTakingTab()
    End Sub

    Private Sub HideSearchSplitterOnUCInventur()
        UcInventur.SCArtikel.Panel1Collapsed = True
    End Sub

    ''' <summary>
    ''' The save must run while the inventory rows are still in DtsMat. Clearing and reloading the
    ''' data file come after it.
    ''' </summary>
    Private Sub EndInventoryMode()
        TCMain.SelectedTab = TPLadebildschirm

        SaveInventory()

        _InventoryMode = False

        MSInventurLaden.Visible = True
        MSInventurNeu.Visible = True

        HideOrShowReloadStrip(True)

        UnloadInventoryData()

        ' RemoveHandler matches the same method on this instance, undoing the AddHandler calls of
        ' SetProgramToInventoryMode.
        RemoveHandler UcInventur.SaveInventoryData, AddressOf SaveInventory
        RemoveHandler UcInventur.ExitInventoryMode, AddressOf EndInventoryMode

        LoadOriginalArticleData()

        ShowEANSearchTab()
    End Sub

    Private Sub UnloadInventoryData()
        DtsMat.Clear()
    End Sub

    ''' <summary>
    ''' Any load failure here is reported as a changed password.
    ''' </summary>
    Private Sub LoadOriginalArticleData()
        If IO.File.Exists(_xmlFile) Then
            Try
                LoadDts()
            Catch ex As Exception
                ShowAutoClosingMessageBox("Das Passwort wurde geändert, bitte Neustarten", 1, 18)
            End Try
        Else
            ShowAutoClosingMessageBox("Die Datendatei wurde nicht gefunden.", 1, 18)
        End If
    End Sub

    ''' <summary>
    ''' Adds one Inventur row per Artikel row, copying nine columns; for example 500 articles give
    ''' 500 rows.
    ''' </summary>
    Private Sub CopyArticleData()
        For Each Artikel In DtsMat.Artikel
            Dim rInventur As DtsMat.InventurRow = DtsMat.Inventur.NewInventurRow
            With rInventur
                .ArtNr = Artikel.ArtNr
                .EAN = Artikel.EAN
                .Name1 = Artikel.Name1
                .Zusatz = Artikel.Zusatz
                .Verkaufspreis = Artikel.Verkaufspreis
                .Einkaufspreis = Artikel.Einkaufspreis
                .Steuer = Artikel.Steuer
                .LieferantID = Artikel.LieferantID
                .EXPLieferant = Artikel.EXPLieferant
            End With
            DtsMat.Inventur.Rows.Add(rInventur)
        Next
    End Sub

    Private Sub HideOrShowReloadStrip(Show As Boolean)
        MSNeuLaden.Visible = Show
    End Sub

    ''' <summary>
    ''' Returns False when cancelled and leaves _InventoryFile unchanged in that case.
    ''' </summary>
    Private Function GetSavePathForInventoryFile() As Boolean
        Using sfdXMLdatei As SaveFileDialog = New SaveFileDialog
            With sfdXMLdatei
                .Filter = "xml Dateien (*.xml)|*.xml"
                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                .FileName = "Inventur"
                If .ShowDialog = DialogResult.OK Then
                    _InventoryFile = .FileName
                Else
                    Return False
                End If
            End With
            Return True
        End Using
    End Function

    Private Sub UnloadOriginalArticleData()
        DtsMat.Artikel.Clear()
    End Sub

    Private Sub SetInventoryBindingSource()
        UcInventur.BSMain.DataSource = DtsMat
    End Sub

    ''' <summary>
    ''' Taxes and printers are refreshed each time before the page shows and the article number box
    ''' gets focus.
    ''' </summary>
    Private Sub ShowInvoiceTab()
        UcRechnung.SetTaxes()
        UcRechnung.GetInstalledPrinters()
        TCMain.SelectedTab = TPRechnung
        UcRechnung.TBArtNr.Focus()
    End Sub

    Private Sub ShowSettingsTab()
        TCMain.SelectedTab = TPEinstellungen
    End Sub

    Private Sub ShowCustomerOrderTab()
        ' Each visit resets the supplier box and moves to the first order.
        UcKundenbestellung.CCBLieferant.Clear()
        UcKundenbestellung.BSKundenbestellung.MoveFirst()
        TCMain.SelectedTab = TPKundenbestellung
    End Sub

    Private Sub ShowSpecialPricesTab()
        TCMain.SelectedTab = TPSonderpreis
    End Sub

    ''' <summary>
    ''' The file is read on a worker thread while the loading page shows. The page and focused
    ''' control are saved first and restored at the end, even after an error.
    ''' </summary>
    Private Async Sub ReloadDts()
        Dim CurrentTab As TabPage = TCMain.SelectedTab
        Dim CurrentControl As Control = ActiveControl
        TCMain.SelectedTab = TPLadebildschirm
        DtsMat.Clear()
        ' Gelesen wird in einem anderen Thread in ein eigenes DtsMat; die gebundenen Tabellen füllt Merge hier im UI-Thread.
        Dim Geladen As New DtsMat
        Try
            ' Await resumes on the UI thread, so the Merge below touches the bound tables only
            ' there.
            Await Task.Run(Sub() LoadDts(Geladen))
            ' DtsMat was just cleared, so the merge copies in all rows of Geladen.
            DtsMat.Merge(Geladen)
        Catch ex As Exception
            ShowAutoClosingMessageBox(GetLoadErrorText(ex, "Das Passwort wurde geändert, bitte Neustarten"), 1, 18)
        End Try
        TCMain.SelectedTab = CurrentTab
        ActiveControl = CurrentControl
    End Sub

    ''' <summary>
    ''' The nUpdate manager checks for updates against the given public key. Its UI gets the current
    ''' synchronization context so its callbacks run on the UI thread.
    ''' </summary>
    Private Sub SearchForUpdates()
        Dim manager As New nUpdate.Updating.UpdateManager(New Uri("http://updates.example/Programme/MaT/Update/updates.json"),
                                       "<RSAKeyValue><Modulus>PUBLIC_KEY_MODULUS_PLACEHOLDER</Modulus><Exponent>AQAB</Exponent></RSAKeyValue>",
                                       New Globalization.CultureInfo("de-DE"), Nothing)

        Dim updaterUI As New nUpdate.Updating.UpdaterUI(manager, System.Threading.SynchronizationContext.Current)

        updaterUI.ShowUserInterface()
    End Sub
#End Region

End Class
