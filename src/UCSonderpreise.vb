Option Explicit On

Public Class UCSonderpreise
#Region "Sub Mains"
    Public Sub New()
        InitializeComponent()
        ' Binds BSSonderpreis to the Sonderpreis table once BSMain receives the DataSet.
        BindToLoadedDataSet(BSMain, BSSonderpreis, "Sonderpreis")
        KeepDGVColumnWidths(DGVSonderpreis, Sub(Breiten) My.Settings.DGVSonderpreiseBreite = Breiten)
    End Sub
#End Region
End Class
