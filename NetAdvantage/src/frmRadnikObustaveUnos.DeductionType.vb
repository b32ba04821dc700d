' Switches the deduction entry form between three modes driven by the VRSTAOBUSTAVE column of the
' bound row _drv, and adds Enter-key navigation and a derived credit total.
' PrepoznavanjeVrsteObustave maps the stored code to one of the three option buttons. It then
' zeroes the row fields of the other modes and shows only the chosen mode's controls. The KeyPress
' handlers share one pattern: Enter moves focus onward and then hands the keyboard to the first
' toolbar of ultraToolbarsManager1 as the main menu. The credit total is recomputed whenever its
' editor receives focus.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports VB = Microsoft.VisualBasic

Partial Public Class frmRadnikObustaveUnos
    Inherits System.Windows.Forms.Form

#Region "Inicijalizacija"

    ''' <summary>
    ''' Reads _drv, so it must run after _drv is bound to the row being edited; a null code leaves
    ''' both the options and the row untouched.
    ''' </summary>
    Private Sub PrepoznavanjeVrsteObustave()
        If _drv("VRSTAOBUSTAVE") Is DBNull.Value Then
            Return
        End If

        ' Codes other than 0, 1 or 2 match no case, so the options keep their current state and
        ' the branch below acts on whichever one is already checked, if any.
        Select Case _drv("VRSTAOBUSTAVE")
            Case 0
                optPostotna.Checked = True
                optFiksna.Checked = False
                optKreditna.Checked = False

            Case 1
                optFiksna.Checked = True
                optPostotna.Checked = False
                optKreditna.Checked = False

            Case 2
                optPostotna.Checked = False
                optFiksna.Checked = False
                optKreditna.Checked = True

        End Select

        ' Each branch zeroes the row fields of the modes not chosen, so a row saved after a mode
        ' change carries no stale amounts; a row switched to code 0 ends with ZADiznosobustave,
        ' the credit fields and both kasa fields at 0, while ZADpostotakobustave keeps its value.
        If optPostotna.Checked = True Then
            lblPoziv.Visible = False
            pozivNaBrojZaDisketu.Visible = False
            _drv("idvaluta") = DBNull.Value
            _drv("ZADiznosobustave") = 0
            _drv("ZADukupniznoskredita") = 0
            _drv("ZADbrojrataobustave") = 0
            _drv("ZADiznosuvaluti") = 0
            _drv("ZADvecotplacenobrojrata") = 0
            _drv("ZADvecotplacenoukupniiznos") = 0
            _drv("ZADISPLACENOKASA") = 0.0#
            _drv("ZADSALDOKASA") = 0
            label1POSTOTAKOBUSTAVE.Visible = True
            textPOSTOTAKOBUSTAVE.Visible = True
            label1IZNOSOBUSTAVE.Visible = False
            textIZNOSOBUSTAVE.Visible = False
            datumugovora.Visible = False
            label1IZNOSUVALUTI.Visible = False
            label1BROJRATAOBUSTAVE.Visible = False
            lblukupniznoskredita.Visible = False
            lblVecOtplacenoBrojrata.Visible = False
            lblVecotplacenoUkupniiznos.Visible = False
            textIZNOSUVALUTI.Visible = False
            textBROJRATAOBUSTAVE.Visible = False
            txtZADUKUPNIZNOSKREDITA.Visible = False
            txtZADVECOTPLACENOBROJRATA.Visible = False
            txtZADVECOTPLACENOUKUPNIIZNOS.Visible = False
            lblvaluta.Visible = False
            ucboValute.Visible = False
            saldodos.Visible = False
            txtSALDODOS.Visible = False
            KASA.Visible = False
            kasaedit.Visible = False
        ElseIf optFiksna.Checked = True Then
            lblPoziv.Visible = True
            pozivNaBrojZaDisketu.Visible = True
            _drv("idvaluta") = DBNull.Value
            _drv("ZADpostotakobustave") = 0.0#
            _drv("ZADukupniznoskredita") = 0.0#
            _drv("ZADbrojrataobustave") = 0.0#
            _drv("ZADiznosuvaluti") = 0.0#
            _drv("ZADvecotplacenobrojrata") = 0
            _drv("ZADvecotplacenoukupniiznos") = 0
            label1POSTOTAKOBUSTAVE.Visible = False
            textPOSTOTAKOBUSTAVE.Visible = False
            label1IZNOSOBUSTAVE.Visible = True
            textIZNOSOBUSTAVE.Visible = True
            datumugovora.Visible = False
            kasaedit.Visible = True
            KASA.Visible = True
            saldodos.Visible = True
            txtSALDODOS.Visible = True
            label1IZNOSUVALUTI.Visible = False
            label1BROJRATAOBUSTAVE.Visible = False
            lblukupniznoskredita.Visible = False
            lblVecOtplacenoBrojrata.Visible = False
            lblVecotplacenoUkupniiznos.Visible = False
            textIZNOSUVALUTI.Visible = False
            textBROJRATAOBUSTAVE.Visible = False
            txtZADUKUPNIZNOSKREDITA.Visible = False
            txtZADVECOTPLACENOBROJRATA.Visible = False
            txtZADVECOTPLACENOUKUPNIIZNOS.Visible = False
            lblvaluta.Visible = False
            ucboValute.Visible = False
        ElseIf optKreditna.Checked Then
            lblPoziv.Visible = False
            pozivNaBrojZaDisketu.Visible = False
            _drv("ZADpostotakobustave") = 0
            _drv("ZADiznosobustave") = 0
            _drv("ZADISPLACENOKASA") = 0.0#
            _drv("ZADSALDOKASA") = 0
            label1POSTOTAKOBUSTAVE.Visible = False
            textPOSTOTAKOBUSTAVE.Visible = False
            label1IZNOSOBUSTAVE.Visible = False
            textIZNOSOBUSTAVE.Visible = False
            kasaedit.Visible = False
            KASA.Visible = False
            saldodos.Visible = False
            txtSALDODOS.Visible = False
            label1IZNOSUVALUTI.Visible = True
            label1BROJRATAOBUSTAVE.Visible = True
            lblukupniznoskredita.Visible = True
            lblVecOtplacenoBrojrata.Visible = True
            lblVecotplacenoUkupniiznos.Visible = True
            textIZNOSUVALUTI.Visible = True
            textBROJRATAOBUSTAVE.Visible = True
            txtZADUKUPNIZNOSKREDITA.Visible = True
            txtZADVECOTPLACENOBROJRATA.Visible = True
            txtZADVECOTPLACENOUKUPNIIZNOS.Visible = True
            lblvaluta.Visible = True
            ucboValute.Visible = True

        End If

    End Sub

#End Region

#Region "KeyPress"

    ''' <summary>
    ''' Enter first sends Tab so focus leaves the combo; the first DoEvents lets that Tab be
    ''' processed before the toolbar is promoted, and the second lets the change apply before F10
    ''' activates the menu bar.
    ''' </summary>
    Private Sub ucboValute_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ucboValute.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            SendKeys.Send("{TAB}")
            Application.DoEvents()
            ultraToolbarsManager1.Toolbars(0).IsMainMenuBar = True
            Application.DoEvents()
            SendKeys.Send("{F10}")
        End If
    End Sub

    ''' <summary>
    ''' Same Enter handling as ucboValute_KeyPress.
    ''' </summary>
    Private Sub textPOSTOTAKOBUSTAVE_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textPOSTOTAKOBUSTAVE.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            SendKeys.Send("{TAB}")
            Application.DoEvents()
            ultraToolbarsManager1.Toolbars(0).IsMainMenuBar = True
            Application.DoEvents()
            SendKeys.Send("{F10}")
        End If
    End Sub


#End Region

#Region "GotFocus"


    ''' <summary>
    ''' Derives the total as instalment amount times instalment count, e.g. 150 and 12 give 1800; if
    ''' the multiplication throws, the exception is discarded and the field keeps its previous
    ''' value.
    ''' </summary>
    Private Sub txtZADUKUPNIZNOSKREDITA_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZADUKUPNIZNOSKREDITA.GotFocus
        Try
            txtZADUKUPNIZNOSKREDITA.Value = textIZNOSUVALUTI.Value * textBROJRATAOBUSTAVE.Value
        Catch ex As Exception

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Same Enter handling again, for saldodos, which is visible only in the code 1 mode.
    ''' </summary>
    Private Sub saldodos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles saldodos.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            SendKeys.Send("{TAB}")
            Application.DoEvents()
            ultraToolbarsManager1.Toolbars(0).IsMainMenuBar = True
            Application.DoEvents()
            SendKeys.Send("{F10}")
        End If
    End Sub
End Class
