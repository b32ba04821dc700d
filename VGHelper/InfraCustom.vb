Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid

Namespace VGHelper
    ''' <summary>Keyboard and layout helpers for the forms' editors and grids.</summary>
    Public Class InfraCustom

        ''' <summary>KeyPress handler: Enter moves to the next control, as Tab does.</summary>
        Public Shared Sub G_PretvoriEnterUTab_UltraKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            If e.KeyChar = ControlChars.Cr Then
                e.Handled = True
                Dim c As Control = TryCast(sender, Control)
                If c IsNot Nothing AndAlso c.FindForm() IsNot Nothing Then c.FindForm().SelectNextControl(c, True, True, True, True)
            End If
        End Sub

        ''' <summary>Every column of every band gets the width its longest value needs.</summary>
        Public Shared Sub PrilagodiSirinuKolonaPodacima(ByVal grid As UltraGrid)
            For Each band As UltraGridBand In grid.DisplayLayout.Bands
                For Each col As UltraGridColumn In band.Columns
                    col.PerformAutoResize(PerformAutoSizeType.AllRowsInBand, True)
                Next
            Next
        End Sub

        ''' <summary>Every text box below the control selects its whole text when it gets the focus.</summary>
        Public Shared Sub PostaviSelectAllSvimEditKontrolama(ByVal roditelj As Control)
            For Each c As Control In roditelj.Controls
                If TypeOf c Is TextBoxBase Then
                    AddHandler c.Enter, AddressOf OznaciSve
                End If
                If c.HasChildren Then PostaviSelectAllSvimEditKontrolama(c)
            Next
        End Sub

        ''' <summary>Every control below the control moves on to the next one on Enter.</summary>
        Public Shared Sub PostaviEnterUTabSvimEditKontrolama(ByVal roditelj As Control)
            For Each c As Control In roditelj.Controls
                If Not TypeOf c Is Button AndAlso Not c.HasChildren Then
                    AddHandler c.KeyPress, AddressOf G_PretvoriEnterUTab_UltraKeyPress
                End If
                If c.HasChildren Then PostaviEnterUTabSvimEditKontrolama(c)
            Next
        End Sub

        Private Shared Sub OznaciSve(ByVal sender As Object, ByVal e As EventArgs)
            CType(sender, TextBoxBase).SelectAll()
        End Sub

    End Class
End Namespace
