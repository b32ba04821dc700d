Partial Class frmRekapitulacije
    Inherits System.Windows.Forms.Form

    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents daTotaliUstanove As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Private WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents sRekapDoprinosa As System.Data.SqlClient.SqlCommand
    Private WithEvents UltraGrid4 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents S_OD_REKAP_POREZ As System.Data.SqlClient.SqlCommand
    Friend WithEvents S_OD_REKAP_POSTOTNE As System.Data.SqlClient.SqlCommand
    Friend WithEvents S_OD_REKAP_FIKSNE As System.Data.SqlClient.SqlCommand
    Friend WithEvents S_OD_REKAP_KREDITNE As System.Data.SqlClient.SqlCommand
    Friend WithEvents S_OD_REKAP_OLAKSICE As System.Data.SqlClient.SqlCommand
    Friend WithEvents S_OD_REKAP_BRUTO As System.Data.SqlClient.SqlCommand
    Friend WithEvents S_OD_REKAP_NETO As System.Data.SqlClient.SqlCommand
    Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents DsTotaliUstanove1 As dsTotaliUstanove
    Private WithEvents UltraGrid5 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents S_OD_REKAP_ISPLATA As System.Data.SqlClient.SqlCommand
    Friend WithEvents UltraTabPageControl14 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl15 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents UltraGrid6 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents UltraGrid8 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents UltraGrid9 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents UltraGrid10 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents UltraGrid11 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents UltraGrid7 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraExplorerBar2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
End Class
