Option Explicit On

Public Class UCSonderpreise
#Region "Sub Mains"
    ''' <summary>
    ''' Mono löst den DataMember von BSSonderpreis nur richtig auf, wenn BSMain schon das DataSet hält;
    ''' bis frmHaupt es setzt, bleibt er leer.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        BSSonderpreis.DataMember = ""
        KeepDGVColumnWidths(DGVSonderpreis, Sub(Breiten) My.Settings.DGVSonderpreiseBreite = Breiten)
    End Sub

    Private Sub BSMain_DataSourceChanged(sender As Object, e As EventArgs) Handles BSMain.DataSourceChanged
        BSSonderpreis.DataMember = "Sonderpreis"
    End Sub
#End Region
End Class
