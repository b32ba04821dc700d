' Keeps the RADNIK record's reference fields in step with the OPCINA, SKUPPOREZAIDOPRINOSA and
' BANKE lookup tables. Each chosen value is written both into the first RADNIK row and, through
' m_BaseMethods.SetValue, under the same column name. A lookup can start from its editor button,
' which asks RADNIKController to prompt and then applies the controller's KeysRow. It can also
' start from the editor's Validating event, which fetches the typed code through
' DataAdapterFactory, or from a CallView method, which opens the referenced record in a modal form
' and applies what that form holds when it closes. Every path ends in one UpdateValues method per
' lookup, which either copies the looked-up columns or clears them and then calls EndEdit. Every
' method indexes RADNIK.Rows(0) directly, so the dataset must already hold the edited row before
' any handler runs.
Option Strict Off
Option Explicit On

Imports Vallevan
Imports Vallevan.Resources
Imports ZalbeNex
Partial Public Class cctlRADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Button-click path. controlText and the local KeysRow go to the controller's Select method,
    ''' but the row applied afterwards is read from RADNIKController.KeysRow; a Nothing there clears
    ''' the OPCINA fields rather than leaving them as they were.
    ''' </summary>
    Private Sub CallPromptOPCINAOPCINASTANOVANJAIDOPCINE(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textOPCINASTANOVANJAIDOPCINE.EditorButtonClick
        Dim controlText As String
        Dim KeysRow As DataRow = Nothing
        Dim result As DataRow

        controlText = ""
        RADNIKController.SelectOPCINAOPCINASTANOVANJAIDOPCINE(controlText, KeysRow)

        ' The selection is carried by the controller's property; the local KeysRow declared above
        ' is not read again after the call.
        result = RADNIKController.KeysRow
        UpdateValuesOPCINAOPCINASTANOVANJAIDOPCINE(result)
    End Sub
    ''' <summary>
    ''' Opens the OPCINA record that RADNIK row 0 currently references in an OPCINAForm in Update
    ''' mode. After the modal dialog closes, row 0 of the form's own dataset is copied back, so
    ''' values edited there reach this record's fields.
    ''' </summary>
    Private Sub CallViewOPCINAOPCINASTANOVANJAIDOPCINE(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frmEdit As New OPCINAForm
        frmEdit.OPCINAController = New OPCINAController
        frmEdit.OPCINAController.Mode = VallevanMode.Update

        Dim tmpKeysRow As DataRow = Nothing

        ' With an empty RADNIK table this indexing throws, as it does in every method here.
        Dim tmpRow As DataRow = RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
        Dim currentRow As DataRow
        Dim theSet As New OPCINADataSet

        Try
            ' The OPCINA key is passed to Fill as a String, unlike the Integer keys of the other
            ' lookups. A DBNull key skips the fill, and a DataNotFoundException from an unknown
            ' key is swallowed, so theSet simply stays empty.
            If tmpRow("OPCINASTANOVANJAIDOPCINE") IsNot DBNull.Value Then DataAdapterFactory.GetOPCINADataAdapter.Fill(theSet, CType(tmpRow("OPCINASTANOVANJAIDOPCINE"), String))
        Catch ex As DataNotFoundException
            'Do nothing
        End Try

        If theSet.OPCINA.Rows.Count > 0 Then
            tmpKeysRow = theSet.OPCINA.Rows(0)
        End If

        ' When the fill found nothing, tmpKeysRow is still Nothing here and the form is opened
        ' without a key row.
        frmEdit.OPCINAController.KeysRow = tmpKeysRow
        frmEdit.ShowDialog()

        ' If the form's dataset is empty after the dialog, UpdateValues is not called, so the
        ' current fields stay as they were instead of being cleared as the Validating path would
        ' do.
        If frmEdit.OPCINAController.OPCINADataSet.OPCINA.Rows.Count > 0 Then
            currentRow = frmEdit.OPCINAController.OPCINADataSet.OPCINA.Rows(0)
            UpdateValuesOPCINAOPCINASTANOVANJAIDOPCINE(currentRow)
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' explicitly.
        frmEdit.Dispose()
    End Sub
    ''' <summary>
    ''' Runs as focus leaves the editor and never sets e.Cancel, so the user can always move on.
    ''' Blank text skips the fill and an unknown code leaves theSet empty; both reach UpdateValues
    ''' with Nothing and clear every OPCINA field. For example, typing a code with no OPCINA row
    ''' blanks the name, PRIREZ, VBDIOPCINA and ZRNOPCINA fields.
    ''' </summary>
    Private Sub CheckForeignKeyValueExistanceOPCINAOPCINASTANOVANJAIDOPCINE(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles textOPCINASTANOVANJAIDOPCINE.Validating
        Dim tmpKeysRow As DataRow = Nothing
        Dim theSet As New OPCINADataSet

        Try
            ' The trimmed text goes to Fill unchanged, so no cast can fail here and only
            ' DataNotFoundException is caught.
            If Me.textOPCINASTANOVANJAIDOPCINE.Text.Trim <> "" Then DataAdapterFactory.GetOPCINADataAdapter.Fill(theSet, textOPCINASTANOVANJAIDOPCINE.Text.Trim)
        Catch ex As DataNotFoundException
            'Do nothing
        End Try

        If theSet.OPCINA.Rows.Count > 0 Then
            tmpKeysRow = theSet.OPCINA.Rows(0)
        End If

        Me.UpdateValuesOPCINAOPCINASTANOVANJAIDOPCINE(tmpKeysRow)

    End Sub
    ''' <summary>
    ''' Each column is written twice: into RADNIK row 0 as the raw value, and through
    ''' m_BaseMethods.SetValue as text produced by ToString. A DBNull source value therefore reaches
    ''' SetValue as an empty string while the row receives DBNull itself.
    ''' </summary>
    Private Sub UpdateValuesOPCINAOPCINASTANOVANJAIDOPCINE(ByVal result As DataRow)
        If result IsNot Nothing Then
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("OPCINASTANOVANJAIDOPCINE") = result.Item("IDOPCINE")
            m_BaseMethods.SetValue("OPCINASTANOVANJAIDOPCINE", result.Item("IDOPCINE").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("OPCINASTANOVANJANAZIVOPCINE") = result.Item("NAZIVOPCINE")
            m_BaseMethods.SetValue("OPCINASTANOVANJANAZIVOPCINE", result.Item("NAZIVOPCINE").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("OPCINASTANOVANJAPRIREZ") = result.Item("PRIREZ")
            m_BaseMethods.SetValue("OPCINASTANOVANJAPRIREZ", result.Item("PRIREZ").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("OPCINASTANOVANJAVBDIOPCINA") = result.Item("VBDIOPCINA")
            m_BaseMethods.SetValue("OPCINASTANOVANJAVBDIOPCINA", result.Item("VBDIOPCINA").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("OPCINASTANOVANJAZRNOPCINA") = result.Item("ZRNOPCINA")
            m_BaseMethods.SetValue("OPCINASTANOVANJAZRNOPCINA", result.Item("ZRNOPCINA").ToString)
            ' EndEdit ends the row's pending edit so the five assignments above take effect
            ' together.
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        Else
            ' All clearing writes share one Try. If any assignment throws, the ones after it are
            ' skipped and keep their old values, while the EndEdit below still runs. For example,
            ' a failure on the PRIREZ column leaves VBDIOPCINA and ZRNOPCINA unchanged.
            Try
                ' The OPCINA key is cleared to an empty string, matching its String type, where
                ' the Integer-keyed lookups below use 0.
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("OPCINASTANOVANJAIDOPCINE") = ""
                m_BaseMethods.SetValue("OPCINASTANOVANJAIDOPCINE", "")
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("OPCINASTANOVANJANAZIVOPCINE") = ""
                m_BaseMethods.SetValue("OPCINASTANOVANJANAZIVOPCINE", "")
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("OPCINASTANOVANJAPRIREZ") = ""
                m_BaseMethods.SetValue("OPCINASTANOVANJAPRIREZ", "")
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("OPCINASTANOVANJAVBDIOPCINA") = ""
                m_BaseMethods.SetValue("OPCINASTANOVANJAVBDIOPCINA", "")
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("OPCINASTANOVANJAZRNOPCINA") = ""
                m_BaseMethods.SetValue("OPCINASTANOVANJAZRNOPCINA", "")
            Catch ex As System.Exception
                'Do nothing
            End Try
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        End If
    End Sub
    ''' <summary>
    ''' Same prompt flow as the OPCINA button, for SKUPPOREZAIDOPRINOSA. The controller's KeysRow
    ''' after the select decides both the new key and the name, and Nothing resets them.
    ''' </summary>
    Private Sub CallPromptSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.EditorButtonClick
        Dim controlText As String
        Dim KeysRow As DataRow = Nothing
        Dim result As DataRow

        controlText = ""
        RADNIKController.SelectSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(controlText, KeysRow)

        result = RADNIKController.KeysRow
        UpdateValuesSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(result)
    End Sub
    ''' <summary>
    ''' Opens the referenced SKUPPOREZAIDOPRINOSA record for editing and copies the form's first row
    ''' back on close; an empty result leaves the fields untouched.
    ''' </summary>
    Private Sub CallViewSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frmEdit As New SKUPPOREZAIDOPRINOSAForm
        frmEdit.SKUPPOREZAIDOPRINOSAController = New SKUPPOREZAIDOPRINOSAController
        frmEdit.SKUPPOREZAIDOPRINOSAController.Mode = VallevanMode.Update

        Dim tmpKeysRow As DataRow = Nothing

        Dim tmpRow As DataRow = RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
        Dim currentRow As DataRow
        Dim theSet As New SKUPPOREZAIDOPRINOSADataSet

        Try
            ' The key is read from RADNIK row 0 and cast to Integer. DBNull skips the lookup, and
            ' an unknown key is swallowed as DataNotFoundException, so the form gets a Nothing key
            ' row.
            If tmpRow("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") IsNot DBNull.Value Then DataAdapterFactory.GetSKUPPOREZAIDOPRINOSADataAdapter.Fill(theSet, CType(tmpRow("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"), Integer))
        Catch ex As DataNotFoundException
            'Do nothing
        End Try

        If theSet.SKUPPOREZAIDOPRINOSA.Rows.Count > 0 Then
            tmpKeysRow = theSet.SKUPPOREZAIDOPRINOSA.Rows(0)
        End If

        frmEdit.SKUPPOREZAIDOPRINOSAController.KeysRow = tmpKeysRow
        frmEdit.ShowDialog()

        If frmEdit.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet.SKUPPOREZAIDOPRINOSA.Rows.Count > 0 Then
            currentRow = frmEdit.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet.SKUPPOREZAIDOPRINOSA.Rows(0)
            UpdateValuesSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(currentRow)
        End If
        frmEdit.Dispose()
    End Sub
    ''' <summary>
    ''' Validating handler that never cancels. Blank, unconvertible or unknown text all end with
    ''' Nothing being passed on, which resets the key to 0 and the name to empty.
    ''' </summary>
    Private Sub CheckForeignKeyValueExistanceSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Validating
        Dim tmpKeysRow As DataRow = Nothing
        Dim theSet As New SKUPPOREZAIDOPRINOSADataSet

        Try
            ' Text that CType cannot turn into an Integer (a lone "-") is taken as an unknown code.
            If Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Text.Trim <> "" Then DataAdapterFactory.GetSKUPPOREZAIDOPRINOSADataAdapter.Fill(theSet, CType(textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Text.Trim, Integer))
        Catch ex As DataNotFoundException
            'Do nothing
        Catch ex As InvalidCastException
        End Try

        If theSet.SKUPPOREZAIDOPRINOSA.Rows.Count > 0 Then
            tmpKeysRow = theSet.SKUPPOREZAIDOPRINOSA.Rows(0)
        End If

        Me.UpdateValuesSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(tmpKeysRow)

    End Sub
    ''' <summary>
    ''' Only two columns are copied, the key and the name, from the SKUPPOREZAIDOPRINOSA row into
    ''' the RADNIK columns prefixed RADNIKPOREZIDOPRINOS.
    ''' </summary>
    Private Sub UpdateValuesSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(ByVal result As DataRow)
        If result IsNot Nothing Then
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") = result.Item("IDSKUPPOREZAIDOPRINOSA")
            m_BaseMethods.SetValue("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", result.Item("IDSKUPPOREZAIDOPRINOSA").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA") = result.Item("NAZIVSKUPPOREZAIDOPRINOSA")
            m_BaseMethods.SetValue("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA", result.Item("NAZIVSKUPPOREZAIDOPRINOSA").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        Else
            ' As with OPCINA, a failing assignment skips the rest of the clearing, but EndEdit
            ' below still runs.
            Try
                ' The key takes no null: 0, the editor's empty value, stands for none.
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") = 0
                m_BaseMethods.SetValue("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", "0")
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA") = ""
                m_BaseMethods.SetValue("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA", "")
            Catch ex As System.Exception
                'Do nothing
            End Try
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        End If
    End Sub
    ''' <summary>
    ''' Prompt for the first bank account; the chosen BANKE row fills the six first-account fields
    ''' through UpdateValuesBANKEIDBANKE.
    ''' </summary>
    Private Sub CallPromptBANKEIDBANKE(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDBANKE.EditorButtonClick
        Dim controlText As String
        Dim KeysRow As DataRow = Nothing
        Dim result As DataRow

        controlText = ""
        RADNIKController.SelectBANKEIDBANKE(controlText, KeysRow)

        result = RADNIKController.KeysRow
        UpdateValuesBANKEIDBANKE(result)
    End Sub
    ''' <summary>
    ''' Calls the same SelectBANKEIDBANKE as the first account, so both accounts pick from one BANKE
    ''' list. Only the target differs: UpdateValuesBANKEIDBANKE2 writes into the columns whose names
    ''' end in 2.
    ''' </summary>
    Private Sub CallPromptBANKEIDBANKE2(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDBANKE2.EditorButtonClick
        Dim controlText As String
        Dim KeysRow As DataRow = Nothing
        Dim result As DataRow

        controlText = ""
        RADNIKController.SelectBANKEIDBANKE(controlText, KeysRow)

        result = RADNIKController.KeysRow
        UpdateValuesBANKEIDBANKE2(result)
    End Sub
    ''' <summary>
    ''' Edits the bank referenced by IDBANKE in a BANKEForm and copies the form's first row back
    ''' into the first-account fields; an empty form dataset leaves them unchanged.
    ''' </summary>
    Private Sub CallViewBANKEIDBANKE(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frmEdit As New BANKEForm
        frmEdit.BANKEController = New BANKEController
        frmEdit.BANKEController.Mode = VallevanMode.Update

        Dim tmpKeysRow As DataRow = Nothing

        Dim tmpRow As DataRow = RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
        Dim currentRow As DataRow
        Dim theSet As New BANKEDataSet

        Try
            ' A cleared first account holds 0, not DBNull, so this fill still runs with key 0; any
            ' DataNotFoundException it raises is swallowed and the form then opens with no key
            ' row.
            If tmpRow("IDBANKE") IsNot DBNull.Value Then DataAdapterFactory.GetBANKEDataAdapter.Fill(theSet, CType(tmpRow("IDBANKE"), Integer))
        Catch ex As DataNotFoundException
            'Do nothing
        End Try

        If theSet.BANKE.Rows.Count > 0 Then
            tmpKeysRow = theSet.BANKE.Rows(0)
        End If

        frmEdit.BANKEController.KeysRow = tmpKeysRow
        frmEdit.ShowDialog()

        If frmEdit.BANKEController.BANKEDataSet.BANKE.Rows.Count > 0 Then
            currentRow = frmEdit.BANKEController.BANKEDataSet.BANKE.Rows(0)
            UpdateValuesBANKEIDBANKE(currentRow)
        End If
        frmEdit.Dispose()
    End Sub
    ''' <summary>
    ''' Same flow as CallViewBANKEIDBANKE, but keyed by IDBANKE2 and applied to the second-account
    ''' columns.
    ''' </summary>
    Private Sub CallViewBANKEIDBANKE2(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frmEdit As New BANKEForm
        frmEdit.BANKEController = New BANKEController
        frmEdit.BANKEController.Mode = VallevanMode.Update

        Dim tmpKeysRow As DataRow = Nothing

        Dim tmpRow As DataRow = RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
        Dim currentRow As DataRow
        Dim theSet As New BANKEDataSet

        Try
            ' A cleared second account holds DBNull, so this lookup is skipped entirely and the
            ' form opens with no key row.
            If tmpRow("IDBANKE2") IsNot DBNull.Value Then DataAdapterFactory.GetBANKEDataAdapter.Fill(theSet, CType(tmpRow("IDBANKE2"), Integer))
        Catch ex As DataNotFoundException
            'Do nothing
        End Try

        If theSet.BANKE.Rows.Count > 0 Then
            tmpKeysRow = theSet.BANKE.Rows(0)
        End If

        frmEdit.BANKEController.KeysRow = tmpKeysRow
        frmEdit.ShowDialog()

        If frmEdit.BANKEController.BANKEDataSet.BANKE.Rows.Count > 0 Then
            currentRow = frmEdit.BANKEController.BANKEDataSet.BANKE.Rows(0)
            UpdateValuesBANKEIDBANKE2(currentRow)
        End If
        frmEdit.Dispose()
    End Sub
    ''' <summary>
    ''' Checks the typed first-account code on Validating. Text that CType cannot convert raises
    ''' InvalidCastException, which is caught silently, so it is handled like an unknown code:
    ''' IDBANKE becomes 0 and the five text fields become empty.
    ''' </summary>
    Private Sub CheckForeignKeyValueExistanceBANKEIDBANKE(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles textIDBANKE.Validating
        Dim tmpKeysRow As DataRow = Nothing
        Dim theSet As New BANKEDataSet

        Try
            If Me.textIDBANKE.Text.Trim <> "" Then DataAdapterFactory.GetBANKEDataAdapter.Fill(theSet, CType(textIDBANKE.Text.Trim, Integer))
        Catch ex As DataNotFoundException
            'Do nothing
        Catch ex As InvalidCastException
        End Try

        If theSet.BANKE.Rows.Count > 0 Then
            tmpKeysRow = theSet.BANKE.Rows(0)
        End If

        Me.UpdateValuesBANKEIDBANKE(tmpKeysRow)

    End Sub
    ''' <summary>
    ''' Checks the second-account code by the same rules, but on a miss UpdateValuesBANKEIDBANKE2
    ''' clears IDBANKE2 to DBNull rather than 0.
    ''' </summary>
    Private Sub CheckForeignKeyValueExistanceBANKEIDBANKE2(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles textIDBANKE2.Validating
        Dim tmpKeysRow As DataRow = Nothing
        Dim theSet As New BANKEDataSet

        Try
            ' The lookup uses the same BANKE adapter and the same Integer cast as the first
            ' account.
            If Me.textIDBANKE2.Text.Trim <> "" Then DataAdapterFactory.GetBANKEDataAdapter.Fill(theSet, CType(textIDBANKE2.Text.Trim, Integer))
        Catch ex As DataNotFoundException
            'Do nothing
        Catch ex As InvalidCastException
        End Try

        If theSet.BANKE.Rows.Count > 0 Then
            tmpKeysRow = theSet.BANKE.Rows(0)
        End If

        Me.UpdateValuesBANKEIDBANKE2(tmpKeysRow)

    End Sub
    ''' <summary>
    ''' Copies six bank columns into the first-account fields, or clears all six when the row is
    ''' Nothing.
    ''' </summary>
    Private Sub UpdateValuesBANKEIDBANKE(ByVal result As DataRow)
        ' Source and destination column names match one for one here; the second-account method
        ' reads the same six source columns but writes them under names ending in 2.
        If result IsNot Nothing Then
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("IDBANKE") = result.Item("IDBANKE")
            m_BaseMethods.SetValue("IDBANKE", result.Item("IDBANKE").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("NAZIVBANKE1") = result.Item("NAZIVBANKE1")
            m_BaseMethods.SetValue("NAZIVBANKE1", result.Item("NAZIVBANKE1").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("NAZIVBANKE2") = result.Item("NAZIVBANKE2")
            m_BaseMethods.SetValue("NAZIVBANKE2", result.Item("NAZIVBANKE2").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("NAZIVBANKE3") = result.Item("NAZIVBANKE3")
            m_BaseMethods.SetValue("NAZIVBANKE3", result.Item("NAZIVBANKE3").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("VBDIBANKE") = result.Item("VBDIBANKE")
            m_BaseMethods.SetValue("VBDIBANKE", result.Item("VBDIBANKE").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("ZRNBANKE") = result.Item("ZRNBANKE")
            m_BaseMethods.SetValue("ZRNBANKE", result.Item("ZRNBANKE").ToString)
            ' EndEdit ends the row's pending edit once all six values are in place.
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        Else
            ' One Try covers all six clearing writes: a throw partway through leaves the later
            ' fields with their old values, and EndEdit still follows.
            Try
                ' The key takes no null: 0, the editor's empty value, stands for none.
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("IDBANKE") = 0
                m_BaseMethods.SetValue("IDBANKE", "0")
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("NAZIVBANKE1") = ""
                m_BaseMethods.SetValue("NAZIVBANKE1", "")
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("NAZIVBANKE2") = ""
                m_BaseMethods.SetValue("NAZIVBANKE2", "")
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("NAZIVBANKE3") = ""
                m_BaseMethods.SetValue("NAZIVBANKE3", "")
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("VBDIBANKE") = ""
                m_BaseMethods.SetValue("VBDIBANKE", "")
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("ZRNBANKE") = ""
                m_BaseMethods.SetValue("ZRNBANKE", "")
            Catch ex As System.Exception
                'Do nothing
            End Try
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        End If
    End Sub
    ''' <summary>
    ''' Maps BANKE columns onto the second-account names: IDBANKE to IDBANKE2, NAZIVBANKE1 to
    ''' NAZIVBANKE12, NAZIVBANKE2 to NAZIVBANKE22, NAZIVBANKE3 to NAZIVBANKE32, VBDIBANKE to
    ''' VBDIBANKE2 and ZRNBANKE to ZRNBANKE2.
    ''' </summary>
    Private Sub UpdateValuesBANKEIDBANKE2(ByVal result As DataRow)
        If result IsNot Nothing Then
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("IDBANKE2") = result.Item("IDBANKE")
            m_BaseMethods.SetValue("IDBANKE2", result.Item("IDBANKE").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("NAZIVBANKE12") = result.Item("NAZIVBANKE1")
            m_BaseMethods.SetValue("NAZIVBANKE12", result.Item("NAZIVBANKE1").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("NAZIVBANKE22") = result.Item("NAZIVBANKE2")
            m_BaseMethods.SetValue("NAZIVBANKE22", result.Item("NAZIVBANKE2").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("NAZIVBANKE32") = result.Item("NAZIVBANKE3")
            m_BaseMethods.SetValue("NAZIVBANKE32", result.Item("NAZIVBANKE3").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("VBDIBANKE2") = result.Item("VBDIBANKE")
            m_BaseMethods.SetValue("VBDIBANKE2", result.Item("VBDIBANKE").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("ZRNBANKE2") = result.Item("ZRNBANKE")
            m_BaseMethods.SetValue("ZRNBANKE2", result.Item("ZRNBANKE").ToString)
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        Else
            Try
                ' Unlike the first account, the cleared key becomes DBNull with an empty display
                ' value, so a later CallViewBANKEIDBANKE2 skips its lookup instead of searching
                ' for 0.
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("IDBANKE2") = DBNull.Value
                m_BaseMethods.SetValue("IDBANKE2", "")
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("NAZIVBANKE12") = ""
                m_BaseMethods.SetValue("NAZIVBANKE12", "")
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("NAZIVBANKE22") = ""
                m_BaseMethods.SetValue("NAZIVBANKE22", "")
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("NAZIVBANKE32") = ""
                m_BaseMethods.SetValue("NAZIVBANKE32", "")
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("VBDIBANKE2") = ""
                m_BaseMethods.SetValue("VBDIBANKE2", "")
                RADNIKController.RADNIKDataSet.RADNIK.Rows(0).Item("ZRNBANKE2") = ""
                m_BaseMethods.SetValue("ZRNBANKE2", "")
            Catch ex As System.Exception
                'Do nothing
            End Try
            ' EndEdit runs even if a clearing assignment above threw, so any fields already
            ' cleared are kept.
            RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        End If
    End Sub
    ''' <summary>
    ''' Prompt for BENEFICIRANI, following the same flow: the controller's KeysRow after the select
    ''' is applied through UpdateValuesBENEFICIRANIIDBENEFICIRANI, and a Nothing there is passed on
    ''' as well.
    ''' </summary>
    Private Sub CallPromptBENEFICIRANIIDBENEFICIRANI(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDBENEFICIRANI.EditorButtonClick
        Dim controlText As String
        Dim KeysRow As DataRow = Nothing
        Dim result As DataRow

        controlText = ""
        RADNIKController.SelectBENEFICIRANIIDBENEFICIRANI(controlText, KeysRow)

        result = RADNIKController.KeysRow
        UpdateValuesBENEFICIRANIIDBENEFICIRANI(result)
    End Sub
End Class
