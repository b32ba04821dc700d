' Keeps the employee record's foreign-key fields (each an id column with a matching name column)
' in step with related lookup tables. There are three kinds of entry point. Editor-button clicks
' ask RADNIKController to pick a row. The CallView methods open the related table's own form in
' Update mode, seeded with the currently referenced row. Validating handlers look up whatever id
' was typed. Each path ends in the matching UpdateValues method, which writes the id and name both
' into RADNIK.Rows(0) and onto the form through m_BaseMethods.SetValue, or clears both when no row
' came back. Every path works on row 0 of the RADNIK table, so that table must hold the edited
' record before any handler runs.
Imports ZalbeNex
Imports Vallevan.VBDeveloper.BusinessFramework
Imports Vallevan.VBDeveloper
Imports Vallevan.VBDeveloper.UIFramework

Partial Public Class RADNIKFormUserControl
  Inherits System.Windows.Forms.UserControl

  ''' <summary>
  ''' Opens the TITULA form as a modal dialog on the title the employee row currently references,
  ''' then copies the dialog's first TITULA row back into the employee row once the dialog closes.
  ''' </summary>
  Private Sub CallViewTITULAIDTITULA(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim currentRow As System.Data.DataRow
    Dim dataSet As ZalbeNex.TITULADataSet
    Dim form As New TITULAForm()
    form.TITULAController = New TITULAController()
    form.TITULAController.Mode = VallevanMode.Update
    Dim selectedRow As System.Data.DataRow = Nothing
    ' Row 0 is taken as the record being edited; an empty RADNIK table makes this indexer throw
    ' IndexOutOfRangeException before any lookup happens.
    currentRow = Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
    dataSet = New ZalbeNex.TITULADataSet()
    Try
      ' The DBNull test comes first because CInt(DBNull.Value) throws InvalidCastException, and
      ' only DataNotFoundException is caught below; with no title set, no query runs.
      If currentRow("IDTITULA") IsNot System.DBNull.Value Then
        ZalbeNex.DataAdapterFactory.GetTITULADataAdapter().Fill(dataSet, CInt(currentRow("IDTITULA")))
      End If
    Catch ex As Vallevan.DataNotFoundException
    End Try
    ' A DataNotFoundException from Fill is swallowed and leaves the dataset empty, so selectedRow
    ' stays Nothing and the dialog gets no keys row.
    If dataSet.TITULA.Rows.Count > 0 Then
      selectedRow = dataSet.TITULA.Rows(0)
    End If
    form.TITULAController.KeysRow = selectedRow
    form.ShowDialog()
    ' Only a non-empty dialog dataset changes the employee row; if it comes back with zero rows,
    ' the current id and name are left as they were rather than cleared.
    If form.TITULAController.TITULADataSet.TITULA.Rows.Count > 0 Then
      UpdateValuesTITULAIDTITULA(form.TITULAController.TITULADataSet.TITULA.Rows(0))
    End If
    ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is disposed here
    ' after its data has been read.
    form.Dispose()
  End Sub

  ''' <summary>
  ''' Runs when the title id box loses focus. It looks the typed id up and passes the found row, or
  ''' Nothing, to UpdateValuesTITULAIDTITULA. e.Cancel is never set, so focus is never held; an id
  ''' with no match clears the id and name instead.
  ''' </summary>
  Private Sub CheckForeignKeyValueExistanceTITULAIDTITULA(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles textIDTITULA.Validating
    If m_BaseMethods.IsDelete Then Exit Sub ' in a delete the row is gone, or marked deleted if the delete was refused
    Dim dataSet As ZalbeNex.TITULADataSet
    Dim foundRow As System.Data.DataRow = Nothing
    dataSet = New ZalbeNex.TITULADataSet()
    Try
      ' Text that is blank after trimming skips the query, leaves foundRow as Nothing and so
      ' clears both title fields.
      If textIDTITULA.Text.Trim() <> "" Then
        ' CInt parses the trimmed text: " 12 " becomes 12, "12.5" rounds half-to-even to 12, and
        ' "abc" throws InvalidCastException, which is caught below and ends in the fields being
        ' cleared.
        ZalbeNex.DataAdapterFactory.GetTITULADataAdapter().Fill(dataSet, CInt(textIDTITULA.Text.Trim()))
      End If
    Catch ex As Vallevan.DataNotFoundException
    Catch ex As System.InvalidCastException
    End Try
    If dataSet.TITULA.Rows.Count > 0 Then
      foundRow = dataSet.TITULA.Rows(0)
    End If
    ' Called whether or not a row was found, so a failed lookup always resets the field pair
    ' rather than leaving a stale name beside a new id.
    UpdateValuesTITULAIDTITULA(foundRow)
  End Sub

  ''' <summary>
  ''' Shared end point of the title prompt, view and validation paths. A row copies IDTITULA and
  ''' NAZIVTITULA into both the dataset row and the displayed fields; Nothing sets both columns to
  ''' DBNull and both displayed values to empty strings.
  ''' </summary>
  Private Sub UpdateValuesTITULAIDTITULA(ByVal result As System.Data.DataRow)
    If result IsNot Nothing Then
      Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDTITULA") = result("IDTITULA")
      ' The displayed value is the column's ToString(), so a DBNull name in the source row shows
      ' as an empty string.
      m_BaseMethods.SetValue("IDTITULA", result("IDTITULA").ToString())
      Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVTITULA") = result("NAZIVTITULA")
      m_BaseMethods.SetValue("NAZIVTITULA", result("NAZIVTITULA").ToString())
      ' EndEdit commits the pending edit on the employee row so both new column values are applied
      ' together.
      Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
    Else
      ' Exceptions from the clearing assignments are swallowed, for instance when a column rejects
      ' DBNull; the remaining assignments in the block are then skipped.
      Try
        Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDTITULA") = System.DBNull.Value
        m_BaseMethods.SetValue("IDTITULA", "")
        Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVTITULA") = System.DBNull.Value
        m_BaseMethods.SetValue("NAZIVTITULA", "")
      Catch ex As System.Exception
      End Try
      ' EndEdit runs even if clearing stopped part-way, so whatever was assigned is still
      ' committed.
      Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
    End If
  End Sub

  ''' <summary>
  ''' Handles the workplace id editor button. It passes an empty filter and a Nothing row to the
  ''' controller's select method, then takes the chosen row from RADNIKController.KeysRow rather
  ''' than from the local row variable.
  ''' </summary>
  Private Sub CallPromptRADNOMJESTOIDRADNOMJESTO(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDRADNOMJESTO.EditorButtonClick
    Dim filter As String
    Dim row As System.Data.DataRow = Nothing
    filter = ""
    Me.RADNIKController.SelectRADNOMJESTOIDRADNOMJESTO(filter, row)
    Dim selectedRow As System.Data.DataRow = Me.RADNIKController.KeysRow
    ' If KeysRow is Nothing after the selection, the workplace id and name are cleared.
    UpdateValuesRADNOMJESTOIDRADNOMJESTO(selectedRow)
  End Sub

  ''' <summary>
  ''' Same flow as the title view, for RADNOMJESTO: the currently referenced workplace seeds the
  ''' dialog, and only a non-empty dialog dataset is copied back.
  ''' </summary>
  Private Sub CallViewRADNOMJESTOIDRADNOMJESTO(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim currentRow As System.Data.DataRow
    Dim dataSet As ZalbeNex.RADNOMJESTODataSet
    Dim form As New RADNOMJESTOForm()
    form.RADNOMJESTOController = New RADNOMJESTOController()
    form.RADNOMJESTOController.Mode = VallevanMode.Update
    Dim selectedRow As System.Data.DataRow = Nothing
    currentRow = Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
    dataSet = New ZalbeNex.RADNOMJESTODataSet()
    Try
      ' Skips the query when no workplace is referenced, so the dialog opens with a Nothing keys
      ' row.
      If currentRow("IDRADNOMJESTO") IsNot System.DBNull.Value Then
        ZalbeNex.DataAdapterFactory.GetRADNOMJESTODataAdapter().Fill(dataSet, CInt(currentRow("IDRADNOMJESTO")))
      End If
    Catch ex As Vallevan.DataNotFoundException
    End Try
    If dataSet.RADNOMJESTO.Rows.Count > 0 Then
      selectedRow = dataSet.RADNOMJESTO.Rows(0)
    End If
    form.RADNOMJESTOController.KeysRow = selectedRow
    form.ShowDialog()
    ' The first row of the dialog's dataset is taken as the result, whichever row that is after
    ' the dialog closed.
    If form.RADNOMJESTOController.RADNOMJESTODataSet.RADNOMJESTO.Rows.Count > 0 Then
      UpdateValuesRADNOMJESTOIDRADNOMJESTO(form.RADNOMJESTOController.RADNOMJESTODataSet.RADNOMJESTO.Rows(0))
    End If
    form.Dispose()
  End Sub

  ''' <summary>
  ''' Validating check for the typed workplace id, with the same blank, non-numeric and not-found
  ''' outcomes as the title check: each of them clears both workplace fields.
  ''' </summary>
  Private Sub CheckForeignKeyValueExistanceRADNOMJESTOIDRADNOMJESTO(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles textIDRADNOMJESTO.Validating
    If m_BaseMethods.IsDelete Then Exit Sub ' in a delete the row is gone, or marked deleted if the delete was refused
    Dim dataSet As ZalbeNex.RADNOMJESTODataSet
    Dim foundRow As System.Data.DataRow = Nothing
    dataSet = New ZalbeNex.RADNOMJESTODataSet()
    Try
      If textIDRADNOMJESTO.Text.Trim() <> "" Then
        ' For example, "7" fills the dataset with workplace 7 if it exists; if it does not,
        ' DataNotFoundException is swallowed and the dataset stays empty.
        ZalbeNex.DataAdapterFactory.GetRADNOMJESTODataAdapter().Fill(dataSet, CInt(textIDRADNOMJESTO.Text.Trim()))
      End If
    Catch ex As Vallevan.DataNotFoundException
    Catch ex As System.InvalidCastException
    End Try
    If dataSet.RADNOMJESTO.Rows.Count > 0 Then
      foundRow = dataSet.RADNOMJESTO.Rows(0)
    End If
    UpdateValuesRADNOMJESTOIDRADNOMJESTO(foundRow)
  End Sub

  ''' <summary>
  ''' Writes IDRADNOMJESTO and NAZIVRADNOMJESTO from the given row, or clears both when the row is
  ''' Nothing, then commits the edit on row 0.
  ''' </summary>
  Private Sub UpdateValuesRADNOMJESTOIDRADNOMJESTO(ByVal result As System.Data.DataRow)
    If result IsNot Nothing Then
      Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDRADNOMJESTO") = result("IDRADNOMJESTO")
      m_BaseMethods.SetValue("IDRADNOMJESTO", result("IDRADNOMJESTO").ToString())
      Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVRADNOMJESTO") = result("NAZIVRADNOMJESTO")
      m_BaseMethods.SetValue("NAZIVRADNOMJESTO", result("NAZIVRADNOMJESTO").ToString())
      Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
    Else
      ' Clearing errors are ignored here as well, and EndEdit below still runs.
      Try
        Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDRADNOMJESTO") = System.DBNull.Value
        m_BaseMethods.SetValue("IDRADNOMJESTO", "")
        Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVRADNOMJESTO") = System.DBNull.Value
        m_BaseMethods.SetValue("NAZIVRADNOMJESTO", "")
      Catch ex As System.Exception
      End Try
      Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
    End If
  End Sub

  ''' <summary>
  ''' Editor-button handler for the required-qualification reference. It points at the STRUCNASPREMA
  ''' table but stores the result in the employee columns prefixed POTREBNASTRUCNASPREMA.
  ''' </summary>
  Private Sub CallPromptSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.EditorButtonClick
    Dim filter As String
    Dim row As System.Data.DataRow = Nothing
    filter = ""
    Me.RADNIKController.SelectSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(filter, row)
    Dim selectedRow As System.Data.DataRow = Me.RADNIKController.KeysRow
    UpdateValuesSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(selectedRow)
  End Sub

  ''' <summary>
  ''' Opens the STRUCNASPREMA form on the row referenced by the prefixed id column, not by a plain
  ''' IDSTRUCNASPREMA column.
  ''' </summary>
  Private Sub CallViewSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim currentRow As System.Data.DataRow
    Dim dataSet As ZalbeNex.STRUCNASPREMADataSet
    Dim form As New STRUCNASPREMAForm()
    form.STRUCNASPREMAController = New STRUCNASPREMAController()
    form.STRUCNASPREMAController.Mode = VallevanMode.Update
    Dim selectedRow As System.Data.DataRow = Nothing
    currentRow = Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
    dataSet = New ZalbeNex.STRUCNASPREMADataSet()
    Try
      ' The key sent to the STRUCNASPREMA adapter comes from the prefixed employee column; a
      ' DBNull there means nothing is looked up.
      If currentRow("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA") IsNot System.DBNull.Value Then
        ZalbeNex.DataAdapterFactory.GetSTRUCNASPREMADataAdapter().Fill(dataSet, CInt(currentRow("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA")))
      End If
    Catch ex As Vallevan.DataNotFoundException
    End Try
    If dataSet.STRUCNASPREMA.Rows.Count > 0 Then
      selectedRow = dataSet.STRUCNASPREMA.Rows(0)
    End If
    form.STRUCNASPREMAController.KeysRow = selectedRow
    form.ShowDialog()
    ' A non-empty dialog result goes through the prefixed UpdateValues method, which renames the
    ' columns on the way back.
    If form.STRUCNASPREMAController.STRUCNASPREMADataSet.STRUCNASPREMA.Rows.Count > 0 Then
      UpdateValuesSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(form.STRUCNASPREMAController.STRUCNASPREMADataSet.STRUCNASPREMA.Rows(0))
    End If
    form.Dispose()
  End Sub

  ''' <summary>
  ''' Validates the prefixed qualification id box and resolves it against STRUCNASPREMA; a blank,
  ''' non-numeric or unmatched entry clears the prefixed pair.
  ''' </summary>
  Private Sub CheckForeignKeyValueExistanceSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Validating
    If m_BaseMethods.IsDelete Then Exit Sub ' in a delete the row is gone, or marked deleted if the delete was refused
    Dim dataSet As ZalbeNex.STRUCNASPREMADataSet
    Dim foundRow As System.Data.DataRow = Nothing
    dataSet = New ZalbeNex.STRUCNASPREMADataSet()
    Try
      If textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Text.Trim() <> "" Then
        ' The trimmed text is parsed with CInt just as in the other checks, so "3" queries key 3
        ' and "x3" clears the fields.
        ZalbeNex.DataAdapterFactory.GetSTRUCNASPREMADataAdapter().Fill(dataSet, CInt(textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Text.Trim()))
      End If
    Catch ex As Vallevan.DataNotFoundException
    Catch ex As System.InvalidCastException
    End Try
    If dataSet.STRUCNASPREMA.Rows.Count > 0 Then
      foundRow = dataSet.STRUCNASPREMA.Rows(0)
    End If
    UpdateValuesSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(foundRow)
  End Sub

  ''' <summary>
  ''' Maps source columns to differently named target columns: IDSTRUCNASPREMA goes to
  ''' POTREBNASTRUCNASPREMAIDSTRUCNASPREMA and NAZIVSTRUCNASPREMA goes to
  ''' POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA. Renaming a column on either side means changing both
  ''' the dataset assignment and the SetValue key.
  ''' </summary>
  Private Sub UpdateValuesSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA(ByVal result As System.Data.DataRow)
    If result IsNot Nothing Then
      ' The source row must carry IDSTRUCNASPREMA. Rows from the prompt, the dialog and the
      ' adapter all reach this line, so each must expose that column name.
      Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA") = result("IDSTRUCNASPREMA")
      m_BaseMethods.SetValue("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA", result("IDSTRUCNASPREMA").ToString())
      Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = result("NAZIVSTRUCNASPREMA")
      m_BaseMethods.SetValue("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA", result("NAZIVSTRUCNASPREMA").ToString())
      Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
    Else
      Try
        ' The clearing branch uses the prefixed names only, so the source table's column names
        ' play no part here.
        Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA") = System.DBNull.Value
        m_BaseMethods.SetValue("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA", "")
        Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA") = System.DBNull.Value
        m_BaseMethods.SetValue("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA", "")
      Catch ex As System.Exception
      End Try
      Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
    End If
  End Sub

  ''' <summary>
  ''' Editor-button handler for the STRUKA reference, following the prompt pattern: empty filter,
  ''' result read from KeysRow.
  ''' </summary>
  Private Sub CallPromptSTRUKAIDSTRUKA(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDSTRUKA.EditorButtonClick
    Dim filter As String
    Dim row As System.Data.DataRow = Nothing
    filter = ""
    Me.RADNIKController.SelectSTRUKAIDSTRUKA(filter, row)
    Dim selectedRow As System.Data.DataRow = Me.RADNIKController.KeysRow
    UpdateValuesSTRUKAIDSTRUKA(selectedRow)
  End Sub

  ''' <summary>
  ''' Opens the STRUKA form on the referenced row and copies back the first row of its dataset after
  ''' the modal dialog closes.
  ''' </summary>
  Private Sub CallViewSTRUKAIDSTRUKA(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim currentRow As System.Data.DataRow
    Dim dataSet As ZalbeNex.STRUKADataSet
    Dim form As New STRUKAForm()
    form.STRUKAController = New STRUKAController()
    form.STRUKAController.Mode = VallevanMode.Update
    Dim selectedRow As System.Data.DataRow = Nothing
    currentRow = Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
    dataSet = New ZalbeNex.STRUKADataSet()
    Try
      ' With no STRUKA referenced, no query runs and the dialog opens with a Nothing keys row.
      If currentRow("IDSTRUKA") IsNot System.DBNull.Value Then
        ZalbeNex.DataAdapterFactory.GetSTRUKADataAdapter().Fill(dataSet, CInt(currentRow("IDSTRUKA")))
      End If
    Catch ex As Vallevan.DataNotFoundException
    End Try
    If dataSet.STRUKA.Rows.Count > 0 Then
      selectedRow = dataSet.STRUKA.Rows(0)
    End If
    form.STRUKAController.KeysRow = selectedRow
    form.ShowDialog()
    If form.STRUKAController.STRUKADataSet.STRUKA.Rows.Count > 0 Then
      UpdateValuesSTRUKAIDSTRUKA(form.STRUKAController.STRUKADataSet.STRUKA.Rows(0))
    End If
    form.Dispose()
  End Sub

  ''' <summary>
  ''' Validating check for the typed STRUKA id; an empty, unparsable or unknown id leaves foundRow
  ''' as Nothing and clears IDSTRUKA and NAZIVSTRUKA.
  ''' </summary>
  Private Sub CheckForeignKeyValueExistanceSTRUKAIDSTRUKA(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles textIDSTRUKA.Validating
    If m_BaseMethods.IsDelete Then Exit Sub ' in a delete the row is gone, or marked deleted if the delete was refused
    Dim dataSet As ZalbeNex.STRUKADataSet
    Dim foundRow As System.Data.DataRow = Nothing
    dataSet = New ZalbeNex.STRUKADataSet()
    Try
      If textIDSTRUKA.Text.Trim() <> "" Then
        ZalbeNex.DataAdapterFactory.GetSTRUKADataAdapter().Fill(dataSet, CInt(textIDSTRUKA.Text.Trim()))
      End If
    Catch ex As Vallevan.DataNotFoundException
    Catch ex As System.InvalidCastException
    End Try
    If dataSet.STRUKA.Rows.Count > 0 Then
      foundRow = dataSet.STRUKA.Rows(0)
    End If
    UpdateValuesSTRUKAIDSTRUKA(foundRow)
  End Sub

  ''' <summary>
  ''' Copies IDSTRUKA and NAZIVSTRUKA into the employee row and the displayed fields, or blanks
  ''' them, then commits the edit on row 0.
  ''' </summary>
  Private Sub UpdateValuesSTRUKAIDSTRUKA(ByVal result As System.Data.DataRow)
    If result IsNot Nothing Then
      Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDSTRUKA") = result("IDSTRUKA")
      m_BaseMethods.SetValue("IDSTRUKA", result("IDSTRUKA").ToString())
      Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVSTRUKA") = result("NAZIVSTRUKA")
      m_BaseMethods.SetValue("NAZIVSTRUKA", result("NAZIVSTRUKA").ToString())
      Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
    Else
      Try
        Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDSTRUKA") = System.DBNull.Value
        m_BaseMethods.SetValue("IDSTRUKA", "")
        Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVSTRUKA") = System.DBNull.Value
        m_BaseMethods.SetValue("NAZIVSTRUKA", "")
      Catch ex As System.Exception
      End Try
      Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
    End If
  End Sub

  ''' <summary>
  ''' Editor-button handler for the BRACNOSTANJE reference; a Nothing KeysRow after the controller's
  ''' select clears the pair.
  ''' </summary>
  Private Sub CallPromptBRACNOSTANJEIDBRACNOSTANJE(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDBRACNOSTANJE.EditorButtonClick
    Dim filter As String
    Dim row As System.Data.DataRow = Nothing
    filter = ""
    Me.RADNIKController.SelectBRACNOSTANJEIDBRACNOSTANJE(filter, row)
    Dim selectedRow As System.Data.DataRow = Me.RADNIKController.KeysRow
    UpdateValuesBRACNOSTANJEIDBRACNOSTANJE(selectedRow)
  End Sub

  ''' <summary>
  ''' Modal view of the referenced BRACNOSTANJE row. An empty result after the dialog closes leaves
  ''' the employee row as it was.
  ''' </summary>
  Private Sub CallViewBRACNOSTANJEIDBRACNOSTANJE(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim currentRow As System.Data.DataRow
    Dim dataSet As ZalbeNex.BRACNOSTANJEDataSet
    Dim form As New BRACNOSTANJEForm()
    form.BRACNOSTANJEController = New BRACNOSTANJEController()
    form.BRACNOSTANJEController.Mode = VallevanMode.Update
    Dim selectedRow As System.Data.DataRow = Nothing
    currentRow = Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
    dataSet = New ZalbeNex.BRACNOSTANJEDataSet()
    Try
      ' The DBNull test keeps CInt away from a null id, which would otherwise throw an uncaught
      ' InvalidCastException here.
      If currentRow("IDBRACNOSTANJE") IsNot System.DBNull.Value Then
        ZalbeNex.DataAdapterFactory.GetBRACNOSTANJEDataAdapter().Fill(dataSet, CInt(currentRow("IDBRACNOSTANJE")))
      End If
    Catch ex As Vallevan.DataNotFoundException
    End Try
    If dataSet.BRACNOSTANJE.Rows.Count > 0 Then
      selectedRow = dataSet.BRACNOSTANJE.Rows(0)
    End If
    form.BRACNOSTANJEController.KeysRow = selectedRow
    form.ShowDialog()
    If form.BRACNOSTANJEController.BRACNOSTANJEDataSet.BRACNOSTANJE.Rows.Count > 0 Then
      UpdateValuesBRACNOSTANJEIDBRACNOSTANJE(form.BRACNOSTANJEController.BRACNOSTANJEDataSet.BRACNOSTANJE.Rows(0))
    End If
    form.Dispose()
  End Sub

  ''' <summary>
  ''' Validating check for the BRACNOSTANJE id. Its InvalidCastException catch is what turns
  ''' non-numeric text into cleared fields rather than an error.
  ''' </summary>
  Private Sub CheckForeignKeyValueExistanceBRACNOSTANJEIDBRACNOSTANJE(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles textIDBRACNOSTANJE.Validating
    If m_BaseMethods.IsDelete Then Exit Sub ' in a delete the row is gone, or marked deleted if the delete was refused
    Dim dataSet As ZalbeNex.BRACNOSTANJEDataSet
    Dim foundRow As System.Data.DataRow = Nothing
    dataSet = New ZalbeNex.BRACNOSTANJEDataSet()
    Try
      If textIDBRACNOSTANJE.Text.Trim() <> "" Then
        ZalbeNex.DataAdapterFactory.GetBRACNOSTANJEDataAdapter().Fill(dataSet, CInt(textIDBRACNOSTANJE.Text.Trim()))
      End If
    Catch ex As Vallevan.DataNotFoundException
    Catch ex As System.InvalidCastException
    End Try
    If dataSet.BRACNOSTANJE.Rows.Count > 0 Then
      foundRow = dataSet.BRACNOSTANJE.Rows(0)
    End If
    UpdateValuesBRACNOSTANJEIDBRACNOSTANJE(foundRow)
  End Sub

  ''' <summary>
  ''' Writes IDBRACNOSTANJE and NAZIVBRACNOSTANJE from the row or clears them. The dataset column is
  ''' assigned before each SetValue, and EndEdit runs in both branches.
  ''' </summary>
  Private Sub UpdateValuesBRACNOSTANJEIDBRACNOSTANJE(ByVal result As System.Data.DataRow)
    If result IsNot Nothing Then
      Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDBRACNOSTANJE") = result("IDBRACNOSTANJE")
      m_BaseMethods.SetValue("IDBRACNOSTANJE", result("IDBRACNOSTANJE").ToString())
      Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVBRACNOSTANJE") = result("NAZIVBRACNOSTANJE")
      m_BaseMethods.SetValue("NAZIVBRACNOSTANJE", result("NAZIVBRACNOSTANJE").ToString())
      Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
    Else
      Try
        Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDBRACNOSTANJE") = System.DBNull.Value
        m_BaseMethods.SetValue("IDBRACNOSTANJE", "")
        Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVBRACNOSTANJE") = System.DBNull.Value
        m_BaseMethods.SetValue("NAZIVBRACNOSTANJE", "")
      Catch ex As System.Exception
      End Try
      Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
    End If
  End Sub

  ''' <summary>
  ''' Editor-button handler for the ORGDIO reference: it takes the selection from KeysRow and hands
  ''' it to UpdateValuesORGDIOIDORGDIO.
  ''' </summary>
  Private Sub CallPromptORGDIOIDORGDIO(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDORGDIO.EditorButtonClick
    Dim filter As String
    Dim row As System.Data.DataRow = Nothing
    filter = ""
    Me.RADNIKController.SelectORGDIOIDORGDIO(filter, row)
    Dim selectedRow As System.Data.DataRow = Me.RADNIKController.KeysRow
    UpdateValuesORGDIOIDORGDIO(selectedRow)
  End Sub

  ''' <summary>
  ''' Opens the ORGDIO form in Update mode on the ORGDIO row referenced by IDORGDIO, then copies the
  ''' first row of its dataset back.
  ''' </summary>
  Private Sub CallViewORGDIOIDORGDIO(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim currentRow As System.Data.DataRow
    Dim dataSet As ZalbeNex.ORGDIODataSet
    Dim form As New ORGDIOForm()
    form.ORGDIOController = New ORGDIOController()
    form.ORGDIOController.Mode = VallevanMode.Update
    Dim selectedRow As System.Data.DataRow = Nothing
    currentRow = Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
    dataSet = New ZalbeNex.ORGDIODataSet()
    Try
      ' No query runs when IDORGDIO is DBNull, so selectedRow stays Nothing.
      If currentRow("IDORGDIO") IsNot System.DBNull.Value Then
        ZalbeNex.DataAdapterFactory.GetORGDIODataAdapter().Fill(dataSet, CInt(currentRow("IDORGDIO")))
      End If
    Catch ex As Vallevan.DataNotFoundException
    End Try
    If dataSet.ORGDIO.Rows.Count > 0 Then
      selectedRow = dataSet.ORGDIO.Rows(0)
    End If
    form.ORGDIOController.KeysRow = selectedRow
    form.ShowDialog()
    If form.ORGDIOController.ORGDIODataSet.ORGDIO.Rows.Count > 0 Then
      UpdateValuesORGDIOIDORGDIO(form.ORGDIOController.ORGDIODataSet.ORGDIO.Rows(0))
    End If
    form.Dispose()
  End Sub

  ''' <summary>
  ''' Validating check for the ORGDIO id box; it is skipped during a delete, like the others.
  ''' </summary>
  Private Sub CheckForeignKeyValueExistanceORGDIOIDORGDIO(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles textIDORGDIO.Validating
    If m_BaseMethods.IsDelete Then Exit Sub ' in a delete the row is gone, or marked deleted if the delete was refused
    Dim dataSet As ZalbeNex.ORGDIODataSet
    Dim foundRow As System.Data.DataRow = Nothing
    dataSet = New ZalbeNex.ORGDIODataSet()
    Try
      If textIDORGDIO.Text.Trim() <> "" Then
        ZalbeNex.DataAdapterFactory.GetORGDIODataAdapter().Fill(dataSet, CInt(textIDORGDIO.Text.Trim()))
      End If
    Catch ex As Vallevan.DataNotFoundException
    Catch ex As System.InvalidCastException
    End Try
    If dataSet.ORGDIO.Rows.Count > 0 Then
      foundRow = dataSet.ORGDIO.Rows(0)
    End If
    ' A Nothing foundRow here, from blank, non-numeric or unmatched text, is what tells the update
    ' method to clear the ORGDIO id and name.
    UpdateValuesORGDIOIDORGDIO(foundRow)
  End Sub

End Class
