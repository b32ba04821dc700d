' Edits one OBRACUN record together with the child bands of its grid. On load the control records
' the entity name and grid, marks the grid's lookup columns and makes Enter move focus like Tab.
' ProvjeraObveznihPolja checks the required fields before a save, and Confirm then applies the
' current mode: delete marks rows deleted, while insert and update commit pending binding edits.
' The controls, both error providers and the grid all work on the shared
' OBRACUNController.OBRACUNDataSet. ChangeBinding points them at that dataset, and
' ResumeBindingPostUpdate switches an insert to update mode once the dataset holds a row.
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Collections
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Resources


Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinExplorerBar

Imports ZalbeNex
Imports GarraBexComponents


Partial Public Class OBRACUNFormUserControl
    Inherits System.Windows.Forms.UserControl


#Region "Form Load"

    ''' <summary>
    ''' Labels get TabStop False so that tabbing lands only on inputs. Each input, and finally the
    ''' grid, routes KeyDown to PretvoriEnterUTab so Enter advances focus through the fields.
    ''' </summary>
    Private Sub OBRACUNFormUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)


        Me.Text = " Obraeun"

        ' errorProvider1 is separate from erpGreska, which is the provider ProvjeraObveznihPolja
        ' uses for its required-field icons.
        errorProvider1.ContainerControl = Me

        ' ShowMessage uses this text as the caption of its message boxes.
        m_FrameworkDescription = "Obraeun"

        '
        'First level entity name.
        '
        m_FirstLevelName = "OBRACUN"

        '
        'First level datagrid added to data grid collection
        '
        m_DataGrids.Add(grdLevelOBRACUN1)

        ' Bands and columns are looked up by key here, so the grid layout must already contain
        ' every band and column this method names.
        SetComboBoxColumnProperties()

        label1IDOBRACUN.TabStop = False
        AddHandler textIDOBRACUN.KeyDown, AddressOf PretvoriEnterUTab

        label1MJESECOBRACUNA.TabStop = False
        AddHandler textMJESECOBRACUNA.KeyDown, AddressOf PretvoriEnterUTab

        label1GODINAOBRACUNA.TabStop = False
        AddHandler textGODINAOBRACUNA.KeyDown, AddressOf PretvoriEnterUTab

        label1MJESECISPLATE.TabStop = False
        AddHandler textMJESECISPLATE.KeyDown, AddressOf PretvoriEnterUTab

        label1GODINAISPLATE.TabStop = False
        AddHandler textGODINAISPLATE.KeyDown, AddressOf PretvoriEnterUTab

        label1DATUMISPLATE.TabStop = False
        AddHandler datePickerDATUMISPLATE.KeyDown, AddressOf PretvoriEnterUTab

        label1tjednifondsatiobracun.TabStop = False
        AddHandler texttjednifondsatiobracun.KeyDown, AddressOf PretvoriEnterUTab

        label1MJESECNIFONDSATIOBRACUN.TabStop = False
        AddHandler textMJESECNIFONDSATIOBRACUN.KeyDown, AddressOf PretvoriEnterUTab

        label1OSNOVNIOO.TabStop = False
        AddHandler textOSNOVNIOO.KeyDown, AddressOf PretvoriEnterUTab

        label1OBRACUNSKAOSNOVICA.TabStop = False
        AddHandler textOBRACUNSKAOSNOVICA.KeyDown, AddressOf PretvoriEnterUTab

        label1DATUMOBRACUNASTAZA.TabStop = False
        AddHandler datePickerDATUMOBRACUNASTAZA.KeyDown, AddressOf PretvoriEnterUTab

        label1OBRPOSTOTNIH.TabStop = False
        AddHandler checkOBRPOSTOTNIH.KeyDown, AddressOf PretvoriEnterUTab

        label1OBRFIKSNIH.TabStop = False
        AddHandler checkOBRFIKSNIH.KeyDown, AddressOf PretvoriEnterUTab

        label1OBRKREDITNIH.TabStop = False
        AddHandler checkOBRKREDITNIH.KeyDown, AddressOf PretvoriEnterUTab

        label1ZAKLJ.TabStop = False
        AddHandler checkZAKLJ.KeyDown, AddressOf PretvoriEnterUTab

        label1SVRHAOBRACUNA.TabStop = False
        AddHandler textSVRHAOBRACUNA.KeyDown, AddressOf PretvoriEnterUTab

        ' The grid shares the same handler, so Enter inside a grid cell also sends Tab.
        AddHandler grdLevelOBRACUN1.KeyDown, AddressOf PretvoriEnterUTab
    End Sub

#End Region


#Region "ProvjeraOblicaZaSpremanje"

''' <summary>
''' Each required input is blank if its trimmed Text is empty. A blank input gets an erpGreska icon
''' and a bulleted line in sGreske, and a filled one has its icon cleared. One warning then lists
''' every failure and the function returns False. Example: if only the payment month and year are
''' blank, the box shows two lines. DATUMISPLATE, SVRHAOBRACUNA and the check boxes are not checked
''' here.
''' </summary>
Public Function ProvjeraObveznihPolja() As Boolean
    Dim sPoruka As String
    Dim sGreske As String
    sGreske = ""
    sPoruka = ""

    If textIDOBRACUN.Text.Trim() = "" Then
        sPoruka = "Šifra obraeuna - obvezno za unos"
        erpGreska.SetError(textIDOBRACUN, sPoruka)
        ' The newline goes only between entries, so the list never starts with an empty line.
        If sGreske <> "" Then
            sGreske = sGreske & ControlChars.NewLine
        End If
        ' Each entry is prefixed with the ChrW(149) character and a space.
        sGreske = sGreske & ChrW(149) & " " & sPoruka
    Else
        ' Clearing with an empty string removes an icon left by an earlier failed check.
        erpGreska.SetError(textIDOBRACUN, "")
    End If

    If textMJESECOBRACUNA.Text.Trim() = "" Then
        sPoruka = "Mjesec obraeuna - obvezno za unos"
        erpGreska.SetError(textMJESECOBRACUNA, sPoruka)
        If sGreske <> "" Then
            sGreske = sGreske & ControlChars.NewLine
        End If
        sGreske = sGreske & ChrW(149) & " " & sPoruka
    Else
        erpGreska.SetError(textMJESECOBRACUNA, "")
    End If

    If textGODINAOBRACUNA.Text.Trim() = "" Then
        sPoruka = "Godina obraeuna - obvezno za unos"
        erpGreska.SetError(textGODINAOBRACUNA, sPoruka)
        If sGreske <> "" Then
            sGreske = sGreske & ControlChars.NewLine
        End If
        sGreske = sGreske & ChrW(149) & " " & sPoruka
    Else
        erpGreska.SetError(textGODINAOBRACUNA, "")
    End If

    If textMJESECISPLATE.Text.Trim() = "" Then
        sPoruka = "Mjesec isplate - obvezno za unos"
        erpGreska.SetError(textMJESECISPLATE, sPoruka)
        If sGreske <> "" Then
            sGreske = sGreske & ControlChars.NewLine
        End If
        sGreske = sGreske & ChrW(149) & " " & sPoruka
    Else
        erpGreska.SetError(textMJESECISPLATE, "")
    End If

    If textGODINAISPLATE.Text.Trim() = "" Then
        sPoruka = "Godina isplate - obvezno za unos"
        erpGreska.SetError(textGODINAISPLATE, sPoruka)
        If sGreske <> "" Then
            sGreske = sGreske & ControlChars.NewLine
        End If
        sGreske = sGreske & ChrW(149) & " " & sPoruka
    Else
        erpGreska.SetError(textGODINAISPLATE, "")
    End If

    If texttjednifondsatiobracun.Text.Trim() = "" Then
        sPoruka = "Tjedni fond sati - obvezno za unos"
        erpGreska.SetError(texttjednifondsatiobracun, sPoruka)
        If sGreske <> "" Then
            sGreske = sGreske & ControlChars.NewLine
        End If
        sGreske = sGreske & ChrW(149) & " " & sPoruka
    Else
        erpGreska.SetError(texttjednifondsatiobracun, "")
    End If

    If textMJESECNIFONDSATIOBRACUN.Text.Trim() = "" Then
        sPoruka = "Mjeseeni fond sati - obvezno za unos"
        erpGreska.SetError(textMJESECNIFONDSATIOBRACUN, sPoruka)
        If sGreske <> "" Then
            sGreske = sGreske & ControlChars.NewLine
        End If
        sGreske = sGreske & ChrW(149) & " " & sPoruka
    Else
        erpGreska.SetError(textMJESECNIFONDSATIOBRACUN, "")
    End If

    If textOSNOVNIOO.Text.Trim() = "" Then
        sPoruka = "Osnovni osobni odbitak - obvezno za unos"
        erpGreska.SetError(textOSNOVNIOO, sPoruka)
        If sGreske <> "" Then
            sGreske = sGreske & ControlChars.NewLine
        End If
        sGreske = sGreske & ChrW(149) & " " & sPoruka
    Else
        erpGreska.SetError(textOSNOVNIOO, "")
    End If

    If textOBRACUNSKAOSNOVICA.Text.Trim() = "" Then
        sPoruka = "Obraeunska osnovica - obvezno za unos"
        erpGreska.SetError(textOBRACUNSKAOSNOVICA, sPoruka)
        If sGreske <> "" Then
            sGreske = sGreske & ControlChars.NewLine
        End If
        sGreske = sGreske & ChrW(149) & " " & sPoruka
    Else
        erpGreska.SetError(textOBRACUNSKAOSNOVICA, "")
    End If


    ' The date picker is judged by its displayed Text. Unlike the others, its message uses the raw
    ' field name.
    If datePickerDATUMOBRACUNASTAZA.Text.Trim() = "" Then
        sPoruka = "DATUMOBRACUNASTAZA - obvezno za unos"
        erpGreska.SetError(datePickerDATUMOBRACUNASTAZA, sPoruka)
        If sGreske <> "" Then
            sGreske = sGreske & ControlChars.NewLine
        End If
        sGreske = sGreske & ChrW(149) & " " & sPoruka
    Else
        erpGreska.SetError(datePickerDATUMOBRACUNASTAZA, "")
    End If


    ' A non-empty sGreske means at least one check failed.
    If sGreske <> "" Then
        MessageBox.Show("Prije spremanje ispravite podatke prema sljedeim uputama:" & ControlChars.NewLine & sGreske _
        , "Spremi", _
        MessageBoxButtons.OK, _
        MessageBoxIcon.Warning)
        Return False
    End If

    Return True

End Function

#End Region

#Region "Texbox tab i enter"
''' <summary>
''' Only Enter is converted; SendKeys queues a Tab so focus moves to the next control in tab order.
''' Other keys pass through untouched.
''' </summary>
Private Sub PretvoriEnterUTab(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    If e.KeyCode = Keys.Enter Then
        SendKeys.Send("{TAB}")
    End If
End Sub

''' <summary>
''' Sends Tab unconditionally, so any event wired here pushes focus onward.
''' </summary>
Private Sub ProslijediTabDalje(ByVal sender As Object, ByVal e As System.EventArgs)
    SendKeys.Send("{TAB}")
End Sub

#End Region


#Region "Change Binding"

    ''' <summary>
    ''' Call this when the controller's dataset should replace the designer-bound dsOBRACUNDataSet1.
    ''' </summary>
    Public Sub ChangeBinding()
        ' This is the binding manager the bound fields currently use. It is passed to
        ' FormHelperClass.ChangeBinding together with the controller's dataset.
        Dim firstLevelBindingManagerBase As BindingManagerBase = BindingContext(Me.dsOBRACUNDataSet1, "OBRACUN")

        FormHelperClass.ChangeBinding(firstLevelBindingManagerBase, OBRACUNController.OBRACUNDataSet)

        ' Change datasource on all non-binded controls
        ' (errorProvider, dataGrid ... )
        errorProvider1.DataSource = OBRACUNController.OBRACUNDataSet
        ' The error provider and the grid are not bound through that manager, so they are
        ' repointed directly.
        grdLevelOBRACUN1.DataSource = OBRACUNController.OBRACUNDataSet
    End Sub

#End Region

#Region "Copy rows from keys to main grid"
    ''' <summary>
    ''' Fills a fresh dataset for the key held in the controller's KeysRow, then copies its OBRACUN
    ''' rows into the controller's dataset.
    ''' </summary>
    Private Sub CopyRowsFromKeys()
        Dim selectDataSet As OBRACUNDataSet
        selectDataSet = New OBRACUNDataSet()

        ' CType to String throws if KeysRow's IDOBRACUN holds DBNull, so a key must have been
        ' selected.
        DataAdapterFactory.GetOBRACUNDataAdapter().Fill(selectDataSet _
        , CType(OBRACUNController.KeysRow("IDOBRACUN"), String) _
        )

        FormHelperClass.CopyRows(selectDataSet, OBRACUNController.OBRACUNDataSet, "OBRACUN")
    End Sub
#End Region

#Region "SetComboBoxColumnProperties"

    ''' <summary>
    ''' Each lookup column gets a Tag that dg_ClickCellButton later dispatches on, plus an edit
    ''' button that shows only while its cell is active.
    ''' </summary>
    Private Sub SetComboBoxColumnProperties()


        Dim dgBandColumn As UltraGridColumn
        dgBandColumn = grdLevelOBRACUN1.DisplayLayout.Bands("OBRACUN1").Columns("IDRADNIK")
        dgBandColumn.Tag = "RADNIKIDRADNIK"
        dgBandColumn.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        dgBandColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate

        dgBandColumn = grdLevelOBRACUN1.DisplayLayout.Bands("OBRACUN1_OBRACUN2").Columns("IDELEMENT")
        dgBandColumn.Tag = "ELEMENTIDELEMENT"
        dgBandColumn.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        dgBandColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate

        dgBandColumn = grdLevelOBRACUN1.DisplayLayout.Bands("OBRACUN1_OBRACUN3").Columns("IDDOPRINOS")
        dgBandColumn.Tag = "DOPRINOSIDDOPRINOS"
        dgBandColumn.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        dgBandColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate

        dgBandColumn = grdLevelOBRACUN1.DisplayLayout.Bands("OBRACUN1_OBRACUN4").Columns("IDPOREZ")
        dgBandColumn.Tag = "POREZIDPOREZ"
        dgBandColumn.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        dgBandColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate

        dgBandColumn = grdLevelOBRACUN1.DisplayLayout.Bands("OBRACUN1_OBRACUN5").Columns("IDOBUSTAVA")
        dgBandColumn.Tag = "OBUSTAVAIDOBUSTAVA"
        dgBandColumn.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        dgBandColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate

        ' Band OBRACUN1_OBRACUN5 carries two lookups, IDOBUSTAVA and IDVALUTA.
        dgBandColumn = grdLevelOBRACUN1.DisplayLayout.Bands("OBRACUN1_OBRACUN5").Columns("IDVALUTA")
        dgBandColumn.Tag = "VALUTEIDVALUTA"
        dgBandColumn.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        dgBandColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate

        dgBandColumn = grdLevelOBRACUN1.DisplayLayout.Bands("OBRACUN1_OBRACUN6").Columns("IDOLAKSICE")
        dgBandColumn.Tag = "OLAKSICEIDOLAKSICE"
        dgBandColumn.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        dgBandColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate

    End Sub

    ''' <summary>
    ''' Builds a named value list on the grid from a DataView. The Id column supplies each stored
    ''' value and the Name column's text supplies the label. Example: view rows (1,"A") and (2,"B")
    ''' give two items.
    ''' </summary>
    Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraGrid, ByVal valueListName As String, ByVal enumList As DataView, ByVal Id As String, ByVal Name As String)
        Dim TipPartneraValueList As ValueList

        ' If a list with this name exists, nothing is added. Repeat calls therefore never
        ' duplicate items, but they also never refresh the list.
        If Not (dataGrid1.DisplayLayout.ValueLists.Exists(valueListName)) Then
            TipPartneraValueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            Dim myDataRowView As DataRowView
            For Each myDataRowView In enumList
                Dim myDataRow As DataRow = myDataRowView.Row
                Dim myValueListItem As New ValueListItem
                myValueListItem.DataValue = myDataRow.Item(Id)
                myValueListItem.DisplayText = myDataRow.Item(Name).ToString

                TipPartneraValueList.ValueListItems.Add(myValueListItem)
            Next myDataRowView
        End If
    End Sub

#End Region


#Region "Update, Insert, Delete Methods"

    ''' <summary>
    ''' Update and insert both just commit pending binding edits.
    ''' </summary>
    Private Sub UpdateMethod()
        FirstLevelEndEdit()
    End Sub

    ''' <summary>
    ''' Every row in the controller's OBRACUN table is deleted, not only the current one.
    ''' </summary>
    Private Sub DeleteMethod()
        Dim dataRow As DataRow
        For Each dataRow In OBRACUNController.OBRACUNDataSet.OBRACUN.Rows
            ' Delete the row from the dataset
            dataRow.Delete()
        Next dataRow

    End Sub

    Private Sub InsertMethod()
        FirstLevelEndEdit()
    End Sub

    ''' <summary>
    ''' Pushes pending control values into the dataset. First the binding manager for each
    ''' "OBRACUN.&lt;name&gt;" yielded by the enumerator ends its edit, then the table-level manager
    ''' does.
    ''' </summary>
    Private Sub FirstLevelEndEdit()
        Dim field As String
        Dim enumerator As IEnumerator
        enumerator = New AttributeEnabledEnumeratorCollection(OBRACUNController.OBRACUNDataSet.OBRACUN.Columns).GetEnumerator()

        While enumerator.MoveNext()
            ' The enumerator's items are cast to String, so it must yield column names as strings.
            field = CType(enumerator.Current, String)
            BindingContext(OBRACUNController.OBRACUNDataSet, "OBRACUN." & field).EndCurrentEdit()
        End While
        ' Ending the table-level edit last commits the current row after its individual fields
        ' have been flushed.
        BindingContext(OBRACUNController.OBRACUNDataSet, "OBRACUN").EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' Moving focus to Form_Fill_Panel first makes the active editor lose focus, so its validation
    ''' runs before the error check.
    ''' </summary>
    Public Function Confirm() As Boolean
        Form_Fill_Panel.Focus()

        ' In delete mode the validation errors are not consulted.
        If m_BaseMethods.IsDelete() Then
            DeleteMethod()
        Else
            ' Any error from errorProviderValidator1 aborts with False before anything is
            ' committed.
            If errorProviderValidator1.HasErrors() = True Then
                Return False
            Else
                If (m_BaseMethods.IsUpdate()) Then
                    UpdateMethod()
                Else
                    If (m_BaseMethods.IsInsert()) Then
                        InsertMethod()
                    End If
                End If
            End If
        End If
        ' True is returned also when no mode matches and nothing was done.
        Return True
    End Function
#End Region


#Region "Resume Binding After Post Update"

    ''' <summary>
    ''' Runs after a save. If the form was inserting and the dataset holds a row, the form becomes
    ''' an edit of that row.
    ''' </summary>
    Public Sub ResumeBindingPostUpdate()
        If OBRACUNController.OBRACUNDataSet.OBRACUN.Rows.Count > 0 Then
            If Me.m_BaseMethods.IsInsert Then
                m_Mode = VallevanMode.Update
                ' The mode is stored on m_BaseMethods before FormLoadStyle, so the style is
                ' applied for update mode.
                m_BaseMethods.Mode = m_Mode
                ' The first OBRACUN row becomes the key row for the form from now on.
                m_KeysRow = OBRACUNController.OBRACUNDataSet.OBRACUN.Rows(0)
                m_BaseMethods.FormLoadStyle()

                ' Defaults are applied to the same dataset the form is bound to.
                m_BaseMethods.SetDefaultValues(OBRACUNController.OBRACUNDataSet)

            End If
        End If
    End Sub
#End Region


#Region "Private Methods"

    ''' <summary>
    ''' Shows an information box captioned with m_FrameworkDescription, which the load handler sets.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        System.Windows.Forms.MessageBox.Show(msg _
       , m_FrameworkDescription _
        , System.Windows.Forms.MessageBoxButtons.OK _
       , System.Windows.Forms.MessageBoxIcon.Information)
    End Sub

#End Region

#Region "KeyValidator"
    ''' <summary>
    ''' Key validation runs only in insert mode; an existing record's key is not checked again here.
    ''' </summary>
    Private Sub KeyValidated(ByVal sender As Object, ByVal e As System.EventArgs)
        If (m_BaseMethods.IsInsert) Then
            m_BaseMethods.KeyValidatedBase(OBRACUNController.OBRACUNDataSet)
        End If
    End Sub
#End Region


#Region "SetNullMenuItemAction"
    ''' <summary>
    ''' The clicked menu item is passed through as sender, so m_BaseMethods can tell which field it
    ''' refers to.
    ''' </summary>
    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.SetNullItemClickBase(OBRACUNController.OBRACUNDataSet, sender)
    End Sub
#End Region

#Region "Context menu popup"

    ''' <summary>
    ''' The context menu's contents are set up by m_BaseMethods from the controller's dataset each
    ''' time the menu opens.
    ''' </summary>
    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)

        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, OBRACUNController.OBRACUNDataSet)

    End Sub

    ''' <summary>
    ''' The hovered control is passed as sender, together with the shared tooltip and the dataset.
    ''' </summary>
    Private Sub mouseEnter_Text(ByVal sender As System.Object, ByVal e As System.EventArgs)

        m_BaseMethods.MouseEnterTextBase(toolTip1, OBRACUNController.OBRACUNDataSet, sender)

    End Sub

#End Region


#Region "NumericEditor Enter"

    ''' <summary>
    ''' Selecting all text on entry lets typing replace the whole value.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The sender must be an UltraNumericEditor, or the cast throws.
        Dim ultranumericEditor As UltraWinEditors.UltraNumericEditor = CType(sender, UltraWinEditors.UltraNumericEditor)
        ultranumericEditor.SelectAll()
    End Sub
#End Region

#Region "DataGrid Enter(Popunjavanje comboBoxColumns)"

    ''' <summary>
    ''' The handler delegates to m_BaseMethods with the controller's dataset each time the grid is
    ''' entered.
    ''' </summary>
    Private Sub DataGridEnter(ByVal sender As Object, ByVal e As EventArgs)
        m_BaseMethods.DataGridEnterBase(OBRACUNController.OBRACUNDataSet)
    End Sub

#End Region


#Region "CellChanged(Tag Reset)"

    ''' <summary>
    ''' The sender, which is the grid, is passed on with the dataset.
    ''' </summary>
    Private Sub CellChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.CellChangedBase(OBRACUNController.OBRACUNDataSet, sender)
    End Sub

#End Region

#Region "CellClick :CellButtonClickMetods"

    ''' <summary>
    ''' Handles clicks on the edit buttons set up in SetComboBoxColumnProperties.
    ''' </summary>
    Private Sub dg_ClickCellButton(ByVal sender As Object, ByVal e As CellEventArgs)

        Dim dgCell As UltraGridCell
        Dim dgBandColumn As UltraGridColumn

        dgCell = e.Cell
        dgBandColumn = dgCell.Column

        ' Buttons in columns not set to AllowEdit do nothing, so a read-only lookup cannot change
        ' the row.
        If (dgBandColumn.CellActivation <> Activation.AllowEdit) Then
            Return
        End If

        ' A missing or unknown Tag converts to a value that matches no case, so the click is
        ' ignored.
        Select Case CType(dgBandColumn.Tag, String)
            Case "RADNIKIDRADNIK"
                CallPromptInLinesRADNIKIDRADNIK(sender, e)
            Case "ELEMENTIDELEMENT"
                CallPromptInLinesELEMENTIDELEMENT(sender, e)
            Case "DOPRINOSIDDOPRINOS"
                CallPromptInLinesDOPRINOSIDDOPRINOS(sender, e)
            Case "POREZIDPOREZ"
                CallPromptInLinesPOREZIDPOREZ(sender, e)
            Case "OBUSTAVAIDOBUSTAVA"
                CallPromptInLinesOBUSTAVAIDOBUSTAVA(sender, e)
            Case "VALUTEIDVALUTA"
                CallPromptInLinesVALUTEIDVALUTA(sender, e)
            Case "OLAKSICEIDOLAKSICE"
                CallPromptInLinesOLAKSICEIDOLAKSICE(sender, e)

        End Select
    End Sub



#Region "CallFormPromptInLines"
    ''' <summary>
    ''' Opens the worker selection through the controller and then reads the chosen row from its
    ''' KeysRow.
    ''' </summary>
    Private Sub CallPromptInLinesRADNIKIDRADNIK(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs)
        Dim dataRowToUpdate As DataRow
        Dim selectedRow As DataRow

        ' The grid row's ListObject is the DataRowView, so its Row is the DataRow to change.
        dataRowToUpdate = CType(e.Cell.Row.ListObject, DataRowView).Row()

        OBRACUNController.SelectRADNIKIDRADNIK("", Nothing)
        selectedRow = OBRACUNController.KeysRow


        ' KeysRow is Nothing when no worker was chosen, and then the row is left unchanged.
        If Not (selectedRow Is Nothing) Then
            ' The values are copied by column name, so each name must exist in both rows or the
            ' indexer throws.
            dataRowToUpdate.Item("IDRADNIK") = selectedRow.Item("IDRADNIK")
            dataRowToUpdate.Item("PREZIME") = selectedRow.Item("PREZIME")
            dataRowToUpdate.Item("IME") = selectedRow.Item("IME")
            dataRowToUpdate.Item("JMBG") = selectedRow.Item("JMBG")
            dataRowToUpdate.Item("DATUMRODJENJA") = selectedRow.Item("DATUMRODJENJA")
            dataRowToUpdate.Item("SPOL") = selectedRow.Item("SPOL")
            dataRowToUpdate.Item("TEKUCI") = selectedRow.Item("TEKUCI")
            dataRowToUpdate.Item("SIFRAOPISAPLACANJANETO") = selectedRow.Item("SIFRAOPISAPLACANJANETO")
            dataRowToUpdate.Item("OPISPLACANJANETO") = selectedRow.Item("OPISPLACANJANETO")
            dataRowToUpdate.Item("BROJMIROVINSKOG") = selectedRow.Item("BROJMIROVINSKOG")
            dataRowToUpdate.Item("BROJZDRAVSTVENOG") = selectedRow.Item("BROJZDRAVSTVENOG")
            dataRowToUpdate.Item("MBO") = selectedRow.Item("MBO")
            dataRowToUpdate.Item("POSTOTAKOSLOBODJENJAODPOREZA") = selectedRow.Item("POSTOTAKOSLOBODJENJAODPOREZA")
            dataRowToUpdate.Item("KOEFICIJENT") = selectedRow.Item("KOEFICIJENT")
            dataRowToUpdate.Item("AKTIVAN") = selectedRow.Item("AKTIVAN")
            dataRowToUpdate.Item("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI") = selectedRow.Item("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI")
            dataRowToUpdate.Item("TJEDNIFONDSATI") = selectedRow.Item("TJEDNIFONDSATI")
            dataRowToUpdate.Item("TJEDNIFONDSATISTAZ") = selectedRow.Item("TJEDNIFONDSATISTAZ")
            dataRowToUpdate.Item("GODINESTAZA") = selectedRow.Item("GODINESTAZA")
            dataRowToUpdate.Item("MJESECISTAZA") = selectedRow.Item("MJESECISTAZA")
            dataRowToUpdate.Item("DANISTAZA") = selectedRow.Item("DANISTAZA")
            dataRowToUpdate.Item("DATUMPRESTANKARADNOGODNOSA") = selectedRow.Item("DATUMPRESTANKARADNOGODNOSA")
            dataRowToUpdate.Item("ZBIRNINETO") = selectedRow.Item("ZBIRNINETO")
            dataRowToUpdate.Item("UZIMAUOBZIROSNOVICEDOPRINOSA") = selectedRow.Item("UZIMAUOBZIROSNOVICEDOPRINOSA")
            dataRowToUpdate.Item("IPIDENTIFIKATOR") = selectedRow.Item("IPIDENTIFIKATOR")
            dataRowToUpdate.Item("IDBANKE") = selectedRow.Item("IDBANKE")
            dataRowToUpdate.Item("IDBENEFICIRANI") = selectedRow.Item("IDBENEFICIRANI")
            dataRowToUpdate.Item("IDTITULA") = selectedRow.Item("IDTITULA")
            dataRowToUpdate.Item("IDRADNOMJESTO") = selectedRow.Item("IDRADNOMJESTO")
            dataRowToUpdate.Item("IDSTRUCNASPREMA") = selectedRow.Item("IDSTRUCNASPREMA")
            ' This column is filled from the selected row's IDSTRUCNASPREMA, the same source as
            ' IDSTRUCNASPREMA.
            dataRowToUpdate.Item("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA") = selectedRow.Item("IDSTRUCNASPREMA")
            dataRowToUpdate.Item("IDSTRUKA") = selectedRow.Item("IDSTRUKA")
            dataRowToUpdate.Item("IDORGDIO") = selectedRow.Item("IDORGDIO")
            dataRowToUpdate.Item("OPCINARADAIDOPCINE") = selectedRow.Item("OPCINARADAIDOPCINE")
            dataRowToUpdate.Item("OPCINASTANOVANJAIDOPCINE") = selectedRow.Item("OPCINASTANOVANJAIDOPCINE")
            dataRowToUpdate.Item("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") = selectedRow.Item("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA")
            ' The cell is set from the updated DataRow so that its value matches what was just
            ' written for the clicked column.
            e.Cell.Value = CType(e.Cell.Row.ListObject, DataRowView).Row(e.Cell.Column.Key)
        End If

    End Sub

#End Region

#End Region


End Class
