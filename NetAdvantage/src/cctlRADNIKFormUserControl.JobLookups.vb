' Keeps the lookup references of the first RADNIK row in step with the lookup tables BENEFICIRANI,
' TITULA, ORGDIO, RADNOMJESTO, STRUCNASPREMA and STRUKA, and with the on-screen values held by
' m_BaseMethods. A reference can be set in three ways: an editor-button prompt that asks
' RADNIKController to select a row, a Validating handler that looks up the typed key, or a view
' routine that opens the lookup's own form in Update mode. Each shown path ends in the matching
' UpdateValues method. That method writes the key and its display name, or clears both when no row
' arrives. The shared state is RADNIKController.RADNIKDataSet.RADNIK.Rows(0), so that table must
' hold at least one row before these handlers run.
Imports ValleVan.Win.Helper
Imports System.Windows.Forms
Imports System.ComponentModel

Partial Public Class cctlRADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Opens the BENEFICIRANI form on the record the RADNIK row currently references, then copies
    ''' back whatever row the form holds when it closes. The key is passed to Fill as a string, so
    ''' unlike the numeric lookups there is no integer cast that could fail here.
    ''' </summary>
    Private Sub CallViewBENEFICIRANIIDBENEFICIRANI(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim DataRow As DataRow
        Dim oDataSet As ZalbeNex.BENEFICIRANIDataSet
        Dim oForm As New BENEFICIRANIForm
        oForm.BENEFICIRANIController = New BENEFICIRANIController
        oForm.BENEFICIRANIController.Mode = VallevanMode.Update
        Dim oResultRow As DataRow = Nothing
        ' Only the first RADNIK row is read. An empty RADNIK table makes this index throw before
        ' the Try below is reached.
        DataRow = Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
        oDataSet = New ZalbeNex.BENEFICIRANIDataSet

        Try
            ' A null reference skips the query, which leaves the dataset empty, so the form opens
            ' with KeysRow set to Nothing.
            If ((Not DataRow.IsNull("IDBENEFICIRANI"))) Then
                ZalbeNex.DataAdapterFactory.GetBENEFICIRANIDataAdapter.Fill(oDataSet, CStr(DataRow.Item("IDBENEFICIRANI")))
            End If
        Catch exc As Vallevan.DataNotFoundException
        End Try

        ' A DataNotFoundException from Fill is swallowed above, so a missing record arrives here
        ' as zero rows and oResultRow stays Nothing.
        If (oDataSet.BENEFICIRANI.Rows.Count > 0) Then
            oResultRow = oDataSet.BENEFICIRANI.Rows(0)
        End If

        ' KeysRow is assigned before ShowDialog so that the form starts on the referenced record.
        oForm.BENEFICIRANIController.KeysRow = oResultRow
        oForm.ShowDialog()

        ' After the modal dialog returns, the first row left in the form's dataset becomes the new
        ' reference. If that dataset is empty, the current values are left as they were rather
        ' than cleared.
        If (((oForm.BENEFICIRANIController.BENEFICIRANIDataSet.BENEFICIRANI.Rows.Count > 0))) Then
            UpdateValuesBENEFICIRANIIDBENEFICIRANI(oForm.BENEFICIRANIController.BENEFICIRANIDataSet.BENEFICIRANI.Rows(0))
        End If
        ' The form is disposed only after its dataset has been read back through its controller.
        oForm.Dispose()

    End Sub

    ''' <summary>
    ''' Runs when the BENEFICIRANI key box is validated. It never sets e.Cancel, so focus always
    ''' moves on, and an unknown key clears the reference instead of blocking the user. Example: the
    ''' text "  B1 " is trimmed to "B1" and looked up; if no record matches, IDBENEFICIRANI and
    ''' NAZIVBENEFICIRANI both become empty.
    ''' </summary>
    Private Sub CheckForeignKeyValueExistanceBENEFICIRANIIDBENEFICIRANI(ByVal sender As Object, ByVal e As CancelEventArgs) Handles textIDBENEFICIRANI.Validating

        Dim oDataSet As ZalbeNex.BENEFICIRANIDataSet
        Dim newRow As DataRow = Nothing
        oDataSet = New ZalbeNex.BENEFICIRANIDataSet

        Try
            ' Blank or whitespace-only text skips the query entirely, which leads to the clearing
            ' branch of the update.
            If (Not textIDBENEFICIRANI.Text.Trim() = "") Then
                ZalbeNex.DataAdapterFactory.GetBENEFICIRANIDataAdapter.Fill(oDataSet, textIDBENEFICIRANI.Text.Trim())
            End If
        Catch exc As Vallevan.DataNotFoundException
        End Try

        ' Zero rows covers blank input, no match, and a swallowed DataNotFoundException; in every
        ' one of these cases newRow stays Nothing.
        If (oDataSet.BENEFICIRANI.Rows.Count > 0) Then
            newRow = oDataSet.BENEFICIRANI.Rows(0)
        End If

        ' Nothing is passed on as well, and UpdateValuesBENEFICIRANIIDBENEFICIRANI treats it as
        ' the signal to clear both columns.
        UpdateValuesBENEFICIRANIIDBENEFICIRANI(newRow)
    End Sub

    ''' <summary>
    ''' Writes the BENEFICIRANI reference and is called from both the view and the Validating
    ''' handler. With a row, it copies IDBENEFICIRANI and NAZIVBENEFICIRANI into the RADNIK row and
    ''' mirrors each one as text through m_BaseMethods.SetValue under the same key. With Nothing, it
    ''' blanks both.
    ''' </summary>
    Private Sub UpdateValuesBENEFICIRANIIDBENEFICIRANI(ByVal result As DataRow)
        If Not (result Is Nothing) Then

            ' Each column is written to the data row first and then mirrored to m_BaseMethods. The
            ' display copy is always a string, produced by ToString.
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDBENEFICIRANI") = result("IDBENEFICIRANI")
            m_BaseMethods.SetValue("IDBENEFICIRANI", result("IDBENEFICIRANI").ToString())
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVBENEFICIRANI") = result("NAZIVBENEFICIRANI")
            m_BaseMethods.SetValue("NAZIVBENEFICIRANI", result("NAZIVBENEFICIRANI").ToString())

            ' EndEdit commits the pending edits on the row on this branch as well as on the
            ' clearing branch.
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()

        Else

            ' Here both columns are cleared to empty strings. Any exception from the assignments
            ' or the SetValue calls is swallowed, so later assignments in this block are skipped
            ' once one of them fails.
            Try

                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDBENEFICIRANI") = ""
                m_BaseMethods.SetValue("IDBENEFICIRANI", "")

                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVBENEFICIRANI") = ""
                m_BaseMethods.SetValue("NAZIVBENEFICIRANI", "")

            Catch ex As Exception
            End Try

            ' EndEdit sits outside the Try, so it still runs when a clearing assignment failed.
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Handles the TITULA prompt button. The selection itself runs inside RADNIKController, and a
    ''' Nothing KeysRow afterwards sends the update method into its clearing branch.
    ''' </summary>
    Private Sub CallPromptTITULAIDTITULA(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDTITULA.EditorButtonClick

        Dim oKeysRow As DataRow = Nothing
        Dim name As String = ""

        Me.RADNIKController.SelectTITULAIDTITULA(name, oKeysRow)

        ' The row to apply is read from the controller's KeysRow after the call returns, not from
        ' the local oKeysRow.
        Dim DataRow As DataRow = Me.RADNIKController.KeysRow
        UpdateValuesTITULAIDTITULA(DataRow)
    End Sub


    ''' <summary>
    ''' Follows the same flow as the BENEFICIRANI view, except that the stored key is converted with
    ''' CInt before the query.
    ''' </summary>
    Private Sub CallViewTITULAIDTITULA(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim DataRow As DataRow
        Dim oDataSet As ZalbeNex.TITULADataSet
        Dim oForm As New TITULAForm
        oForm.TITULAController = New TITULAController
        oForm.TITULAController.Mode = VallevanMode.Update
        Dim oResultRow As DataRow = Nothing
        DataRow = Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
        oDataSet = New ZalbeNex.TITULADataSet

        Try
            If ((Not DataRow.IsNull("IDTITULA"))) Then
                ZalbeNex.DataAdapterFactory.GetTITULADataAdapter.Fill(oDataSet, CInt(DataRow.Item("IDTITULA")))
            End If
        Catch exc As Vallevan.DataNotFoundException
        End Try

        If (oDataSet.TITULA.Rows.Count > 0) Then
            oResultRow = oDataSet.TITULA.Rows(0)
        End If

        oForm.TITULAController.KeysRow = oResultRow
        oForm.ShowDialog()

        If (((oForm.TITULAController.TITULADataSet.TITULA.Rows.Count > 0))) Then
            UpdateValuesTITULAIDTITULA(oForm.TITULAController.TITULADataSet.TITULA.Rows(0))
        End If
        oForm.Dispose()

    End Sub

    ''' <summary>
    ''' Validating handler for the TITULA key. Input such as "abc" makes CInt throw an
    ''' InvalidCastException, which is caught and leads to the clearing branch, while " 7 " is
    ''' trimmed and queried as 7. A number outside the Integer range raises an OverflowException,
    ''' which neither Catch handles.
    ''' </summary>
    Private Sub CheckForeignKeyValueExistanceTITULAIDTITULA(ByVal sender As Object, ByVal e As CancelEventArgs) Handles textIDTITULA.Validating

        Dim oDataSet As ZalbeNex.TITULADataSet
        Dim newRow As DataRow = Nothing
        oDataSet = New ZalbeNex.TITULADataSet

        Try
            If (Not textIDTITULA.Text.Trim() = "") Then
                ZalbeNex.DataAdapterFactory.GetTITULADataAdapter.Fill(oDataSet, CInt(textIDTITULA.Text.Trim()))
            End If
        Catch exc As Vallevan.DataNotFoundException
        Catch exc As InvalidCastException
        End Try

        ' The row count is checked whether the query ran, found nothing, or was skipped by a
        ' caught exception.
        If (oDataSet.TITULA.Rows.Count > 0) Then
            newRow = oDataSet.TITULA.Rows(0)
        End If

        UpdateValuesTITULAIDTITULA(newRow)
    End Sub

    ''' <summary>
    ''' Writes IDTITULA and NAZIVTITULA from the chosen row into the first RADNIK row and into the
    ''' display values, or clears them when result is Nothing. EndEdit runs on both branches.
    ''' </summary>
    Private Sub UpdateValuesTITULAIDTITULA(ByVal result As DataRow)
        If Not (result Is Nothing) Then

            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDTITULA") = result("IDTITULA")
            m_BaseMethods.SetValue("IDTITULA", result("IDTITULA").ToString())
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVTITULA") = result("NAZIVTITULA")
            m_BaseMethods.SetValue("NAZIVTITULA", result("NAZIVTITULA").ToString())

            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()

        Else

            ' In this method the ID column is set to DBNull.Value while the name column gets an
            ' empty string. Both display values become empty strings, and any exception is
            ' swallowed.
            Try

                ' Same clearing rule as for IDBENEFICIRANI.
                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDTITULA") = DBNull.Value
                m_BaseMethods.SetValue("IDTITULA", "")

                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVTITULA") = ""
                m_BaseMethods.SetValue("NAZIVTITULA", "")

            Catch ex As Exception
            End Try

            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same prompt flow as for TITULA, applied to the ORGDIO reference.
    ''' </summary>
    Private Sub CallPromptORGDIOIDORGDIO(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDORGDIO.EditorButtonClick

        Dim oKeysRow As DataRow = Nothing
        Dim name As String = ""

        Me.RADNIKController.SelectORGDIOIDORGDIO(name, oKeysRow)

        Dim DataRow As DataRow = Me.RADNIKController.KeysRow
        UpdateValuesORGDIOIDORGDIO(DataRow)
    End Sub


    ''' <summary>
    ''' View for ORGDIO: opens the form in Update mode on the currently referenced record and
    ''' applies its first row afterwards. An empty form dataset leaves the reference as it was.
    ''' </summary>
    Private Sub CallViewORGDIOIDORGDIO(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim DataRow As DataRow
        Dim oDataSet As ZalbeNex.ORGDIODataSet
        Dim oForm As New ORGDIOForm
        oForm.ORGDIOController = New ORGDIOController
        oForm.ORGDIOController.Mode = VallevanMode.Update
        Dim oResultRow As DataRow = Nothing
        DataRow = Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
        oDataSet = New ZalbeNex.ORGDIODataSet

        Try
            If ((Not DataRow.IsNull("IDORGDIO"))) Then
                ZalbeNex.DataAdapterFactory.GetORGDIODataAdapter.Fill(oDataSet, CInt(DataRow.Item("IDORGDIO")))
            End If
        Catch exc As Vallevan.DataNotFoundException
        End Try

        If (oDataSet.ORGDIO.Rows.Count > 0) Then
            oResultRow = oDataSet.ORGDIO.Rows(0)
        End If

        oForm.ORGDIOController.KeysRow = oResultRow
        oForm.ShowDialog()

        If (((oForm.ORGDIOController.ORGDIODataSet.ORGDIO.Rows.Count > 0))) Then
            UpdateValuesORGDIOIDORGDIO(oForm.ORGDIOController.ORGDIODataSet.ORGDIO.Rows(0))
        End If
        oForm.Dispose()

    End Sub

    ''' <summary>
    ''' Validating handler for ORGDIO, following the same rules as TITULA: blank text clears,
    ''' non-numeric text is caught as an InvalidCastException and clears, and a found row is
    ''' applied.
    ''' </summary>
    Private Sub CheckForeignKeyValueExistanceORGDIOIDORGDIO(ByVal sender As Object, ByVal e As CancelEventArgs) Handles textIDORGDIO.Validating

        Dim oDataSet As ZalbeNex.ORGDIODataSet
        Dim newRow As DataRow = Nothing
        oDataSet = New ZalbeNex.ORGDIODataSet

        Try
            ' The trimmed text is both tested for blankness and converted, so surrounding spaces
            ' never reach CInt.
            If (Not textIDORGDIO.Text.Trim() = "") Then
                ZalbeNex.DataAdapterFactory.GetORGDIODataAdapter.Fill(oDataSet, CInt(textIDORGDIO.Text.Trim()))
            End If
        Catch exc As Vallevan.DataNotFoundException
        Catch exc As InvalidCastException
        End Try

        If (oDataSet.ORGDIO.Rows.Count > 0) Then
            newRow = oDataSet.ORGDIO.Rows(0)
        End If

        UpdateValuesORGDIOIDORGDIO(newRow)
    End Sub

    ''' <summary>
    ''' The display name lives in the RADNIK column ORGANIZACIJSKIDIO and is copied from the column
    ''' of the same name in the ORGDIO row. When clearing, IDORGDIO becomes DBNull.Value and the
    ''' name becomes an empty string.
    ''' </summary>
    Private Sub UpdateValuesORGDIOIDORGDIO(ByVal result As DataRow)
        If Not (result Is Nothing) Then

            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDORGDIO") = result("IDORGDIO")
            m_BaseMethods.SetValue("IDORGDIO", result("IDORGDIO").ToString())
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("ORGANIZACIJSKIDIO") = result("ORGANIZACIJSKIDIO")
            m_BaseMethods.SetValue("ORGANIZACIJSKIDIO", result("ORGANIZACIJSKIDIO").ToString())

            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()

        Else

            Try

                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDORGDIO") = DBNull.Value
                m_BaseMethods.SetValue("IDORGDIO", "")

                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("ORGANIZACIJSKIDIO") = ""
                m_BaseMethods.SetValue("ORGANIZACIJSKIDIO", "")

            Catch ex As Exception
            End Try

            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Prompt for RADNOMJESTO. The update is driven by RADNIKController.KeysRow after the selection
    ''' returns.
    ''' </summary>
    Private Sub CallPromptRADNOMJESTOIDRADNOMJESTO(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDRADNOMJESTO.EditorButtonClick

        Dim oKeysRow As DataRow = Nothing
        Dim name As String = ""

        Me.RADNIKController.SelectRADNOMJESTOIDRADNOMJESTO(name, oKeysRow)

        Dim DataRow As DataRow = Me.RADNIKController.KeysRow
        UpdateValuesRADNOMJESTOIDRADNOMJESTO(DataRow)
    End Sub


    ''' <summary>
    ''' View for RADNOMJESTO, following the same order as the other views: seed KeysRow, show the
    ''' form, copy back the row, then dispose.
    ''' </summary>
    Private Sub CallViewRADNOMJESTOIDRADNOMJESTO(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim DataRow As DataRow
        Dim oDataSet As ZalbeNex.RADNOMJESTODataSet
        Dim oForm As New RADNOMJESTOForm
        oForm.RADNOMJESTOController = New RADNOMJESTOController
        oForm.RADNOMJESTOController.Mode = VallevanMode.Update
        Dim oResultRow As DataRow = Nothing
        DataRow = Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
        oDataSet = New ZalbeNex.RADNOMJESTODataSet

        Try
            If ((Not DataRow.IsNull("IDRADNOMJESTO"))) Then
                ZalbeNex.DataAdapterFactory.GetRADNOMJESTODataAdapter.Fill(oDataSet, CInt(DataRow.Item("IDRADNOMJESTO")))
            End If
        Catch exc As Vallevan.DataNotFoundException
        End Try

        If (oDataSet.RADNOMJESTO.Rows.Count > 0) Then
            oResultRow = oDataSet.RADNOMJESTO.Rows(0)
        End If

        oForm.RADNOMJESTOController.KeysRow = oResultRow
        oForm.ShowDialog()

        If (((oForm.RADNOMJESTOController.RADNOMJESTODataSet.RADNOMJESTO.Rows.Count > 0))) Then
            UpdateValuesRADNOMJESTOIDRADNOMJESTO(oForm.RADNOMJESTOController.RADNOMJESTODataSet.RADNOMJESTO.Rows(0))
        End If
        oForm.Dispose()

    End Sub

    ''' <summary>
    ''' Validating handler for RADNOMJESTO. The trimmed text is converted with CInt, and blank,
    ''' non-numeric or unmatched input all end with the reference cleared.
    ''' </summary>
    Private Sub CheckForeignKeyValueExistanceRADNOMJESTOIDRADNOMJESTO(ByVal sender As Object, ByVal e As CancelEventArgs) Handles textIDRADNOMJESTO.Validating

        Dim oDataSet As ZalbeNex.RADNOMJESTODataSet
        Dim newRow As DataRow = Nothing
        oDataSet = New ZalbeNex.RADNOMJESTODataSet

        Try
            If (Not textIDRADNOMJESTO.Text.Trim() = "") Then
                ZalbeNex.DataAdapterFactory.GetRADNOMJESTODataAdapter.Fill(oDataSet, CInt(textIDRADNOMJESTO.Text.Trim()))
            End If
        Catch exc As Vallevan.DataNotFoundException
        Catch exc As InvalidCastException
        End Try

        If (oDataSet.RADNOMJESTO.Rows.Count > 0) Then
            newRow = oDataSet.RADNOMJESTO.Rows(0)
        End If

        UpdateValuesRADNOMJESTOIDRADNOMJESTO(newRow)
    End Sub

    ''' <summary>
    ''' Writes IDRADNOMJESTO and NAZIVRADNOMJESTO into the first RADNIK row and the display values,
    ''' or clears them, with the ID set to DBNull.Value and the name to an empty string.
    ''' </summary>
    Private Sub UpdateValuesRADNOMJESTOIDRADNOMJESTO(ByVal result As DataRow)
        If Not (result Is Nothing) Then

            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDRADNOMJESTO") = result("IDRADNOMJESTO")
            m_BaseMethods.SetValue("IDRADNOMJESTO", result("IDRADNOMJESTO").ToString())
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVRADNOMJESTO") = result("NAZIVRADNOMJESTO")
            m_BaseMethods.SetValue("NAZIVRADNOMJESTO", result("NAZIVRADNOMJESTO").ToString())

            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()

        Else

            Try

                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDRADNOMJESTO") = DBNull.Value
                m_BaseMethods.SetValue("IDRADNOMJESTO", "")

                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVRADNOMJESTO") = ""
                m_BaseMethods.SetValue("NAZIVRADNOMJESTO", "")

            Catch ex As Exception
            End Try

            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Prompt for the POTREBNASTRUCNASPREMA reference, which points at a STRUCNASPREMA record
    ''' through a RADNIK column with a different name.
    ''' </summary>
    Private Sub CallPromptSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.EditorButtonClick

        Dim oKeysRow As DataRow = Nothing
        Dim name As String = ""

        Me.RADNIKController.SelectSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(name, oKeysRow)

        Dim DataRow As DataRow = Me.RADNIKController.KeysRow
        UpdateValuesSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(DataRow)
    End Sub

    ''' <summary>
    ''' Makes the same controller selection call as the POTREBNASTRUCNASPREMA prompt, but applies
    ''' the chosen row to the separate IDSTRUCNASPREMA and NAZIVSTRUCNASPREMA columns. The two
    ''' references therefore share one selection routine yet are stored independently.
    ''' </summary>
    Private Sub CallPromptSTRUCNASPREMA(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDSTRUCNASPREMA.EditorButtonClick
        Dim oKeysRow As DataRow = Nothing
        Dim name As String = ""
        Me.RADNIKController.SelectSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(name, oKeysRow)
        Dim DataRow As DataRow = Me.RADNIKController.KeysRow
        UpdateValuesSTRUCNASPREMAIDSTRUCNASPREMA(DataRow)
    End Sub

    ''' <summary>
    ''' View for the POTREBNASTRUCNASPREMA reference. The stored key is read from
    ''' POTREBNASTRUCNASPREMAIDSTRUCNASPREMA and used to query STRUCNASPREMA.
    ''' </summary>
    Private Sub CallViewSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim DataRow As DataRow
        Dim oDataSet As ZalbeNex.STRUCNASPREMADataSet
        Dim oForm As New STRUCNASPREMAForm
        oForm.STRUCNASPREMAController = New STRUCNASPREMAController
        oForm.STRUCNASPREMAController.Mode = VallevanMode.Update
        Dim oResultRow As DataRow = Nothing
        DataRow = Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
        oDataSet = New ZalbeNex.STRUCNASPREMADataSet

        Try
            If ((Not DataRow.IsNull("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"))) Then
                ZalbeNex.DataAdapterFactory.GetSTRUCNASPREMADataAdapter.Fill(oDataSet, CInt(DataRow.Item("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA")))
            End If
        Catch exc As Vallevan.DataNotFoundException
        End Try

        If (oDataSet.STRUCNASPREMA.Rows.Count > 0) Then
            oResultRow = oDataSet.STRUCNASPREMA.Rows(0)
        End If

        oForm.STRUCNASPREMAController.KeysRow = oResultRow
        oForm.ShowDialog()

        ' The returned row is applied only to the prefixed POTREBNASTRUCNASPREMA columns; this
        ' view does not write IDSTRUCNASPREMA.
        If (((oForm.STRUCNASPREMAController.STRUCNASPREMADataSet.STRUCNASPREMA.Rows.Count > 0))) Then
            UpdateValuesSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(oForm.STRUCNASPREMAController.STRUCNASPREMADataSet.STRUCNASPREMA.Rows(0))
        End If
        oForm.Dispose()

    End Sub

    ''' <summary>
    ''' Validating handler for the POTREBNASTRUCNASPREMA box, using the same CInt conversion and
    ''' clearing rules as the other numeric lookups.
    ''' </summary>
    Private Sub CheckForeignKeyValueExistanceSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(ByVal sender As Object, ByVal e As CancelEventArgs) Handles textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Validating

        Dim oDataSet As ZalbeNex.STRUCNASPREMADataSet
        Dim newRow As DataRow = Nothing
        oDataSet = New ZalbeNex.STRUCNASPREMADataSet

        Try
            If (Not textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Text.Trim() = "") Then
                ZalbeNex.DataAdapterFactory.GetSTRUCNASPREMADataAdapter.Fill(oDataSet, CInt(textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Text.Trim()))
            End If
        Catch exc As Vallevan.DataNotFoundException
        Catch exc As InvalidCastException
        End Try

        If (oDataSet.STRUCNASPREMA.Rows.Count > 0) Then
            newRow = oDataSet.STRUCNASPREMA.Rows(0)
        End If

        UpdateValuesSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(newRow)
    End Sub

    ''' <summary>
    ''' Maps the STRUCNASPREMA column names onto the prefixed RADNIK columns, which is the only
    ''' place where source and target names differ.
    ''' </summary>
    Private Sub UpdateValuesSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(ByVal result As DataRow)
        If Not (result Is Nothing) Then

            ' The source row uses the plain names IDSTRUCNASPREMA and NAZIVSTRUCNASPREMA, while
            ' the target columns and the m_BaseMethods keys carry the POTREBNASTRUCNASPREMA
            ' prefix. For example, a row with IDSTRUCNASPREMA 4 sets
            ' POTREBNASTRUCNASPREMAIDSTRUCNASPREMA to 4 and its display value to "4".
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA") = result("IDSTRUCNASPREMA")
            m_BaseMethods.SetValue("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA", result("IDSTRUCNASPREMA").ToString())
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = result("NAZIVSTRUCNASPREMA")
            m_BaseMethods.SetValue("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA", result("NAZIVSTRUCNASPREMA").ToString())

            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()

        Else

            Try

                ' Clearing sets the prefixed ID to DBNull.Value and the prefixed name to an empty
                ' string.
                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA") = DBNull.Value
                m_BaseMethods.SetValue("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA", "")


                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = ""
                m_BaseMethods.SetValue("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA", "")


            Catch ex As Exception
            End Try

            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Writes the unprefixed IDSTRUCNASPREMA and NAZIVSTRUCNASPREMA columns and is called from
    ''' CallPromptSTRUCNASPREMA. It keeps the same order as the other update methods: write the row,
    ''' mirror to the display, then EndEdit.
    ''' </summary>
    Private Sub UpdateValuesSTRUCNASPREMAIDSTRUCNASPREMA(ByVal result As DataRow)
        If Not (result Is Nothing) Then

            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDSTRUCNASPREMA") = result("IDSTRUCNASPREMA")
            m_BaseMethods.SetValue("IDSTRUCNASPREMA", result("IDSTRUCNASPREMA").ToString())
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVSTRUCNASPREMA") = result("NAZIVSTRUCNASPREMA")
            m_BaseMethods.SetValue("NAZIVSTRUCNASPREMA", result("NAZIVSTRUCNASPREMA").ToString())

            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()

        Else

            Try

                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDSTRUCNASPREMA") = DBNull.Value
                m_BaseMethods.SetValue("IDSTRUCNASPREMA", "")


                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVSTRUCNASPREMA") = ""
                m_BaseMethods.SetValue("NAZIVSTRUCNASPREMA", "")


            Catch ex As Exception
            End Try

            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        End If
    End Sub


    ''' <summary>
    ''' Prompt for STRUKA. The selected row comes back through RADNIKController.KeysRow and is
    ''' handed to UpdateValuesSTRUKAIDSTRUKA.
    ''' </summary>
    Private Sub CallPromptSTRUKAIDSTRUKA(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDSTRUKA.EditorButtonClick
        Dim oKeysRow As DataRow = Nothing
        Dim name As String = ""
        Me.RADNIKController.SelectSTRUKAIDSTRUKA(name, oKeysRow)
        Dim DataRow As DataRow = Me.RADNIKController.KeysRow
        UpdateValuesSTRUKAIDSTRUKA(DataRow)
    End Sub
End Class
