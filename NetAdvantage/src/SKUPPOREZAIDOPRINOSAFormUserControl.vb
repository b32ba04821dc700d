' A WinForms user control edits one SKUPPOREZAIDOPRINOSA record held in the controller's dataset.
' Header text boxes are bound to the SKUPPOREZAIDOPRINOSA table, and two Infragistics grids are
' bound to the same dataset. The caller sets the controller's mode, keys and dataset, then calls
' LoadComponent. LoadComponent copies those values, rebinds the controls, builds the
' GenericFormClass helper and, on insert, creates the new row, either copied from an existing
' record or given the next free ID. Confirm later commits pending edits or deletes the rows, and
' ResumeBindingPostUpdate moves an inserted record into update mode. Edit-button cells in both
' grids open the controller's selection prompts and copy the chosen row's columns into the grid
' row.
Imports ZalbeNex
Imports ZalbeNex.UI
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports VGHelper

Public Class SKUPPOREZAIDOPRINOSAFormUserControl

    ''' <summary>
    ''' Created only in LoadComponent, so Confirm, KeyValidated and the grid and menu handlers all
    ''' depend on LoadComponent having run first.
    ''' </summary>
    Private m_BaseMethods As GenericFormClass
    Private m_Controller As SKUPPOREZAIDOPRINOSAController
    Private m_FrameworkDescription As String
    Private m_KeysRow As DataRow
    Private m_ForeignKeys As DataRow
    ''' <summary>
    ''' Copied from the controller in LoadComponent and passed to GenericFormClass at construction;
    ''' ResumeBindingPostUpdate changes it to Update and pushes the new value into the helper as
    ''' well.
    ''' </summary>
    Private m_Mode As VallevanMode
    ''' <summary>
    ''' Filled in the Load handler with the first grid, then the second grid, and then handed to
    ''' GenericFormClass in LoadComponent.
    ''' </summary>
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String
    Friend WithEvents erpGreska As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' Never set to True in this class; it is passed to GenericFormClass as given.
    ''' </summary>
    Private m_AutoNumber As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' A controller exists from construction, defaulting to Insert mode, so the control works
        ' even if a caller never assigns one through the property.
        m_Controller = New SKUPPOREZAIDOPRINOSAController
        m_Controller.Mode = VallevanMode.Insert
        ' A separate ErrorProvider is used only for the required-field check; it is parented to
        ' this control so its icons sit next to the checked text boxes.
        erpGreska = New ErrorProvider
        erpGreska.ContainerControl = Me
    End Sub

    ''' <summary>
    ''' Hidden from the designer's property grid, so the controller is supplied only at run time.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property SKUPPOREZAIDOPRINOSAController() As SKUPPOREZAIDOPRINOSAController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As SKUPPOREZAIDOPRINOSAController)
            m_Controller = Value
        End Set
    End Property

    Private Property Mode() As VallevanMode
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As VallevanMode)
            m_Mode = Value
        End Set
    End Property

    Public Property KeysRow() As DataRow
        Get
            Return m_KeysRow
        End Get
        Set(ByVal Value As DataRow)
            m_KeysRow = Value
        End Set
    End Property

    Private Property ForeignKeys() As DataRow
        Get
            Return m_ForeignKeys
        End Get
        Set(ByVal Value As DataRow)
            m_ForeignKeys = Value
        End Set
    End Property

    Private m_Resources As Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

#Region " Component Designer Methods "

    ''' <summary>
    ''' LoadComponent reads m_FrameworkDescription, m_FirstLevelName and m_DataGrids, so it relies
    ''' on this handler having filled them first.
    ''' </summary>
    Private Sub SKUPPOREZAIDOPRINOSAFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = " Skupine poreza i doprinosa"
        errorProvider1.ContainerControl = Me

        m_FrameworkDescription = "Skupine poreza i doprinosa"
        m_FirstLevelName = "SKUPPOREZAIDOPRINOSA"
        m_DataGrids.Add(grdLevelSKUPPOREZAIDOPRINOSA1)
        m_DataGrids.Add(grdLevelSKUPPOREZAIDOPRINOSA2)

        ' The grid bands and columns named there must already exist in the designer layout,
        ' otherwise the Item lookups fail.
        SetComboBoxColumnProperties()

        ' Setting the value can raise ValueChanged and run dateCB_SelectedIndexChanged; that
        ' handler returns without reloading while no key is cached and the controller has no
        ' KeysRow.
        dateCB.Value = Date.Now
        Me.label1IDSKUPPOREZAIDOPRINOSA.TabStop = False
        ' Each control registered here turns Enter into a Tab key press, so Enter moves focus to
        ' the next control.
        AddHandler Me.textIDSKUPPOREZAIDOPRINOSA.KeyDown, AddressOf PretvoriEnterUTab
        Me.label1NAZIVSKUPPOREZAIDOPRINOSA.TabStop = False
        AddHandler Me.textNAZIVSKUPPOREZAIDOPRINOSA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.tabtabGrids.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.tabPagePorezi.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.grdLevelSKUPPOREZAIDOPRINOSA1.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.tabPageDoprinosi.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.grdLevelSKUPPOREZAIDOPRINOSA2.KeyDown, AddressOf PretvoriEnterUTab
    End Sub

#End Region

    ' -------- Methods ---------


    ' Pregled obveznih polja
    Public Function ProvjeraObveznihPolja() As Boolean
        ' Each required text box is checked in turn. Text that is empty after Trim gets an error
        ' icon and a bullet line in the message; filled text has its icon cleared. Example: if
        ' both boxes hold only spaces, msgString ends up as two bullet lines joined by one
        ' newline, the warning is shown, and the result is False.
        Dim msgString As String
        Dim titleString As String
        msgString = ""

        titleString = ""

        'Provjera za textIDSKUPPOREZAIDOPRINOSA
        If Me.textIDSKUPPOREZAIDOPRINOSA.Text.Trim = "" Then
            titleString = "Šifra skupine poreza i doprinosa - obvezno za unos"
            erpGreska.SetError(Me.textIDSKUPPOREZAIDOPRINOSA, titleString)
            ' A newline is added only before the second and later bullets, so the message never
            ' starts with a blank line.
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textIDSKUPPOREZAIDOPRINOSA, "")
        End If
        'Kraj provjere za IDSKUPPOREZAIDOPRINOSA
        'Provjera za textNAZIVSKUPPOREZAIDOPRINOSA
        If Me.textNAZIVSKUPPOREZAIDOPRINOSA.Text.Trim = "" Then
            titleString = "Naziv skupine poreza i doprinosa - obvezno za unos"
            erpGreska.SetError(Me.textNAZIVSKUPPOREZAIDOPRINOSA, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textNAZIVSKUPPOREZAIDOPRINOSA, "")
        End If
        'Kraj provjere za NAZIVSKUPPOREZAIDOPRINOSA

        If msgString <> "" Then
            MessageBox.Show("Prije spremanje ispravite podatke prema sljedeim uputama:" & vbNewLine & _
            msgString, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' SendKeys sends Tab to whichever control has focus. The key event is not marked handled, so
    ''' the control still receives the Enter itself.
    ''' </summary>
    Private Sub PretvoriEnterUTab(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub ProslijediTabDalje(ByVal sender As Object, ByVal e As System.EventArgs)
        SendKeys.Send("{TAB}")
    End Sub


    ''' <summary>
    ''' The mode and keys must be set on the controller before this call, because they are copied
    ''' here and decide which branch below runs.
    ''' </summary>
    Public Sub LoadComponent()
        Mode = m_Controller.Mode
        KeysRow = m_Controller.KeysRow
        ForeignKeys = m_Controller.ForeignKeys
        ' ChangeBinding looks up the binding manager through the designer dataset field, so it
        ' runs before that field is replaced with the controller's dataset on the next line.
        ChangeBinding()
        dsSKUPPOREZAIDOPRINOSADataSet1 = Me.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet

        ' The helper receives the mode, the dataset, the first-level table's columns, the panel's
        ' controls and the grid list; the later mode checks here and in Confirm are answered by
        ' this helper.
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "SKUPPOREZAIDOPRINOSA", m_Mode, m_Controller.SKUPPOREZAIDOPRINOSADataSet, _
        m_Controller.SKUPPOREZAIDOPRINOSADataSet.SKUPPOREZAIDOPRINOSA.Columns, _
         Me.Form_Fill_Panel.Controls, m_DataGrids, m_AutoNumber, 0)

        FormHelperClass.ChangeTablesDefaults(m_Controller.SKUPPOREZAIDOPRINOSADataSet.SKUPPOREZAIDOPRINOSA)
        m_BaseMethods.FormLoadStyle()

        ' For an existing record, the grids get their key information from the already loaded
        ' data.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() Then
            m_BaseMethods.DataGridKeys(m_Controller.SKUPPOREZAIDOPRINOSADataSet)
        End If

        ' On insert, a new row is created first, so both the copy path and the proposed ID have a
        ' row to fill.
        If m_BaseMethods.IsInsert() Then
            m_BaseMethods.CreateNewRow(m_Controller.SKUPPOREZAIDOPRINOSADataSet, m_ForeignKeys)
            If m_Controller.CopyRows Then
                CopyRowsFromKeys()
            Else
                ' The proposed ID is the current maximum plus one, written as Int16. Example: if
                ' MaxID returns 7, the text box is set to "8".
                FormHelperClass.SetValue(Me.textIDSKUPPOREZAIDOPRINOSA, CStr(DBFunkcije.MaxID("IDSKUPPOREZAIDOPRINOSA", "SKUPPOREZAIDOPRINOSA", "") + 1), GetType(Int16))

            End If
            ' DataGridKeys runs again after the new row exists, so the grids pick up the keys of
            ' the inserted record.
            m_BaseMethods.DataGridKeys(m_Controller.SKUPPOREZAIDOPRINOSADataSet)
        End If

        Me.textIDSKUPPOREZAIDOPRINOSA.Focus()
    End Sub


    Public Sub ChangeBinding()
        Dim oBindingManagerBase As BindingManagerBase

        ' The manager for the SKUPPOREZAIDOPRINOSA table on the bound dataset is what
        ' FormHelperClass rebinds to the controller's dataset.
        oBindingManagerBase = BindingContext.Item(dsSKUPPOREZAIDOPRINOSADataSet1, "SKUPPOREZAIDOPRINOSA")

        'called when data set source has changed as after copy rows - new data 
        FormHelperClass.ChangeBinding(oBindingManagerBase, m_Controller.SKUPPOREZAIDOPRINOSADataSet)

        ' The error provider and both grids are pointed at the controller's dataset, so a dataset
        ' replaced after copying rows is shown without rebuilding the control.
        errorProvider1.DataSource = m_Controller.SKUPPOREZAIDOPRINOSADataSet
        Me.grdLevelSKUPPOREZAIDOPRINOSA1.DataSource = m_Controller.SKUPPOREZAIDOPRINOSADataSet
        Me.grdLevelSKUPPOREZAIDOPRINOSA2.DataSource = m_Controller.SKUPPOREZAIDOPRINOSADataSet
    End Sub

#Region "CopyRows"

    ''' <summary>
    ''' -1 means no key has been read yet. Once set, the value is reused by CopyRowsFromKeys and by
    ''' the date handler, and nothing in this class resets it.
    ''' </summary>
    Private keyIndex As Integer = -1

    ''' <summary>
    ''' A fresh dataset is filled through the data adapter for the source key, and its rows are
    ''' copied into the controller's dataset under the SKUPPOREZAIDOPRINOSA table name. Example: a
    ''' KeysRow with ID 5 sets keyIndex to 5, and Fill loads record 5 into copyDataSet.
    ''' </summary>
    Private Sub CopyRowsFromKeys()
        Dim copyDataSet As New SKUPPOREZAIDOPRINOSADataSet

        If keyIndex < 0 Then
            ' CInt throws if the key column holds DBNull, so a KeysRow with a filled ID is
            ' required when CopyRows is set.
            keyIndex = CInt(Me.SKUPPOREZAIDOPRINOSAController.KeysRow.Item("IDSKUPPOREZAIDOPRINOSA"))
        End If
        DataAdapterFactory.GetSKUPPOREZAIDOPRINOSADataAdapter.Fill(copyDataSet, keyIndex)

        FormHelperClass.CopyRows(copyDataSet, Me.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet, "SKUPPOREZAIDOPRINOSA")
    End Sub

#End Region

    ''' <summary>
    ''' The Tag strings set here are what dg_ClickCellButton switches on to choose a prompt;
    ''' EditButton with OnCellActivate shows the cell button only on the active cell.
    ''' </summary>
    Private Sub SetComboBoxColumnProperties()
        Dim dataColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn

        dataColumn = Me.grdLevelSKUPPOREZAIDOPRINOSA1.DisplayLayout.Bands.Item("SKUPPOREZAIDOPRINOSA1").Columns.Item("IDPOREZ")
        dataColumn.Tag = "POREZIDPOREZ"
        dataColumn.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        dataColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate

        dataColumn = Me.grdLevelSKUPPOREZAIDOPRINOSA2.DisplayLayout.Bands.Item("SKUPPOREZAIDOPRINOSA2").Columns.Item("IDDOPRINOS")
        dataColumn.Tag = "DOPRINOSIDDOPRINOS"
        dataColumn.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        dataColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate

    End Sub

    ''' <summary>
    ''' A list is built only when no value list with that name exists on the grid, so repeated calls
    ''' never duplicate items. Each row in the view becomes one item, with the Id column as its
    ''' stored value and the Name column as its display text.
    ''' </summary>
    Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraGrid, _
    ByVal valueListName As String, _
    ByVal enumList As DataView, _
    ByVal Id As String, ByVal Name As String)

        Dim iter As DataRowView
        Dim currentValueList As Infragistics.Win.ValueList

        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            currentValueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)

            For Each iter In enumList
                Dim tmpDataRow As DataRow = iter.Row
                Dim newValueListItem As New Infragistics.Win.ValueListItem

                newValueListItem.DataValue = tmpDataRow(Id)
                newValueListItem.DisplayText = tmpDataRow(Name).ToString
                currentValueList.ValueListItems.Add(newValueListItem)
            Next
        End If
    End Sub

    Private Sub UpdateMethod()
        FirstLevelEndEdit()
    End Sub

    ''' <summary>
    ''' Every row of the first-level table is marked Deleted; the rows are only removed from the
    ''' database when the dataset is saved elsewhere.
    ''' </summary>
    Private Sub DeleteMethod()
        Dim oRow As System.Data.DataRow
        Dim oEnumerator As System.Collections.IEnumerator
        oEnumerator = Me.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet.SKUPPOREZAIDOPRINOSA.Rows.GetEnumerator
        While oEnumerator.MoveNext
            oRow = CType(oEnumerator.Current, System.Data.DataRow)
            oRow.Delete()
        End While
    End Sub

    Private Sub InsertMethod()
        FirstLevelEndEdit()
    End Sub

    ''' <summary>
    ''' Pending edits are committed on each per-column binding that
    ''' AttributeEnabledEnumeratorCollection yields, then on the table binding, so values still in
    ''' the editors reach the DataRow before saving.
    ''' </summary>
    Private Sub FirstLevelEndEdit()
        Dim columnName As String
        For Each columnName In New AttributeEnabledEnumeratorCollection(Me.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet.SKUPPOREZAIDOPRINOSA.Columns)
            Me.BindingContext(Me.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet, "SKUPPOREZAIDOPRINOSA." & columnName).EndCurrentEdit()
        Next
        Me.BindingContext(Me.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet, "SKUPPOREZAIDOPRINOSA").EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' Moving focus to the panel makes the active editor lose focus and validate before the checks
    ''' below. Delete skips validation entirely. Validator errors return False, and a mode that is
    ''' neither update nor insert still returns True.
    ''' </summary>
    Public Function Confirm() As Boolean
        Form_Fill_Panel.Focus()
        If m_BaseMethods.IsDelete Then
            DeleteMethod()
            Return True
        End If

        If errorProviderValidator1.HasErrors Then
            Return False
        End If

        If m_BaseMethods.IsUpdate Then
            UpdateMethod()
        ElseIf m_BaseMethods.IsInsert Then
            InsertMethod()
        End If

        Return True
    End Function

    ''' <summary>
    ''' Runs only when the table holds at least one row and the helper is in insert mode; in that
    ''' case the form switches to update mode, and the first row becomes the keys row.
    ''' </summary>
    Public Sub ResumeBindingPostUpdate()
        ' if transaction is made insert - after insert go to update state
        ' at this moment primary key is known and copy rows can be used
        If Me.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet.SKUPPOREZAIDOPRINOSA.Rows.Count > 0 Then
            If m_BaseMethods.IsInsert Then
                m_Mode = VallevanMode.Update
                m_BaseMethods.Mode = m_Mode
                m_KeysRow = Me.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet.SKUPPOREZAIDOPRINOSA.Rows(0)
                ' The load style and default values are reapplied so the controls reflect update
                ' mode.
                m_BaseMethods.FormLoadStyle()
                m_BaseMethods.SetDefaultValues(Me.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet)
            End If
        End If
    End Sub

    ' --- Message dialog ---

    Private Sub ShowMessage(ByVal msg As String)
        ' The caption is the description set in the Load handler.
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#Region "BaseMethods"

    ' ---- Base class methods ---- 

#Region "normal"

#Region "keyfields"

    ''' <summary>
    ''' Key checking runs only in insert mode, where a newly typed ID must be validated against the
    ''' dataset.
    ''' </summary>
    Private Sub KeyValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDSKUPPOREZAIDOPRINOSA.Validated
        ' this method is enabled on INSERT mode ONLY
        If m_BaseMethods.IsInsert Then
            m_BaseMethods.KeyValidatedBase(Me.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet)
        End If
    End Sub

#End Region

#Region "setnull"

    ''' <summary>
    ''' The helper receives the menu item as sender to decide which field to clear.
    ''' </summary>
    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetNullItem.Click
        m_BaseMethods.SetNullItemClickBase(Me.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet, sender)
    End Sub

    ''' <summary>
    ''' The helper adjusts the menu items for the current control before the menu opens.
    ''' </summary>
    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles contextMenu1.Popup
        m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet)
    End Sub

#End Region

#Region "tooltip"

    ''' <summary>
    ''' Both header text boxes share one tooltip handler; the helper chooses the text from the
    ''' sender and the dataset.
    ''' </summary>
    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles textNAZIVSKUPPOREZAIDOPRINOSA.MouseEnter, textIDSKUPPOREZAIDOPRINOSA.MouseEnter
        m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet, sender)
    End Sub

#End Region


#End Region


#Region "datagrid"

    ' ---- DataGrid ----

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDSKUPPOREZAIDOPRINOSA.Enter

        ' select numeric field content
        Dim currentEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        ' The cast requires the ID control to be an UltraNumericEditor; any other editor type
        ' would throw InvalidCastException here.
        currentEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        currentEditor.SelectAll()
    End Sub

    ''' <summary>
    ''' Both grids share the same entry handler, which positions the dataset lists before editing.
    ''' </summary>
    Private Sub DataGridEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdLevelSKUPPOREZAIDOPRINOSA2.Enter, grdLevelSKUPPOREZAIDOPRINOSA1.Enter
        ' on datagrid enter position list
        m_BaseMethods.DataGridEnterBase(Me.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet)
    End Sub

    ''' <summary>
    ''' Each cell activation in either grid calls the helper, which keeps the key values of the row
    ''' being edited.
    ''' </summary>
    Private Sub CellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdLevelSKUPPOREZAIDOPRINOSA1.AfterCellActivate, grdLevelSKUPPOREZAIDOPRINOSA2.AfterCellActivate
        ' for not lost primary keys while edit cell
        m_BaseMethods.CellChangedBase(Me.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet, sender)
    End Sub


#Region "ClickCellButton"

    ''' <summary>
    ''' A button click acts only when the column's CellActivation is AllowEdit; a tag other than the
    ''' two set in SetComboBoxColumnProperties does nothing.
    ''' </summary>
    Private Sub dg_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grdLevelSKUPPOREZAIDOPRINOSA1.ClickCellButton, grdLevelSKUPPOREZAIDOPRINOSA2.ClickCellButton
        Dim cell As UltraGridCell = e.Cell
        Dim column As UltraGridColumn = cell.Column
        Dim columnActivation As Activation = column.CellActivation
        If (columnActivation = Activation.AllowEdit) Then
            Dim cellColumnTag As String = CType(column.Tag, String)
            Select Case cellColumnTag

                Case "POREZIDPOREZ"
                    CallPromptInLinesPOREZIDPOREZ(sender, e)
                Case "DOPRINOSIDDOPRINOS"
                    CallPromptInLinesDOPRINOSIDDOPRINOS(sender, e)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The controller's selection prompt hands its result back through the controller's KeysRow. A
    ''' Nothing result leaves the grid row unchanged; otherwise the listed columns are copied from
    ''' the chosen row into the row behind the clicked cell.
    ''' </summary>
    Private Sub CallPromptInLinesPOREZIDPOREZ(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs)
        Dim oRow As DataRow
        Dim grdDataRow As DataRow = CType(e.Cell.Row.ListObject, DataRowView).Row

        'Select form
        Me.SKUPPOREZAIDOPRINOSAController.SelectPOREZIDPOREZ("", Nothing)

        oRow = Me.SKUPPOREZAIDOPRINOSAController.KeysRow
        If Not oRow Is Nothing Then

            grdDataRow.Item("IDPOREZ") = oRow.Item("IDPOREZ")
            grdDataRow.Item("NAZIVPOREZ") = oRow.Item("NAZIVPOREZ")
            grdDataRow.Item("POREZMJESECNO") = oRow.Item("POREZMJESECNO")
            grdDataRow.Item("STOPAPOREZA") = oRow.Item("STOPAPOREZA")
            grdDataRow.Item("MOPOREZ") = oRow.Item("MOPOREZ")
            grdDataRow.Item("POPOREZ") = oRow.Item("POPOREZ")
            grdDataRow.Item("MZPOREZ") = oRow.Item("MZPOREZ")
            grdDataRow.Item("PZPOREZ") = oRow.Item("PZPOREZ")
            grdDataRow.Item("PRIMATELJPOREZ1") = oRow.Item("PRIMATELJPOREZ1")
            grdDataRow.Item("PRIMATELJPOREZ2") = oRow.Item("PRIMATELJPOREZ2")
            grdDataRow.Item("SIFRAOPISAPLACANJAPOREZ") = oRow.Item("SIFRAOPISAPLACANJAPOREZ")
            grdDataRow.Item("OPISPLACANJAPOREZ") = oRow.Item("OPISPLACANJAPOREZ")

            ' The cell value is taken back from the updated row under the cell's own column key,
            ' so the grid shows the new value at once.
            e.Cell.Value = CType(e.Cell.Row.ListObject, DataRowView).Row.Item(e.Cell.Column.Key)
        End If
    End Sub
    ''' <summary>
    ''' Works like the POREZ prompt, but copies the contribution columns, including the rate, limits
    ''' and type, from the row chosen in the DOPRINOS prompt.
    ''' </summary>
    Private Sub CallPromptInLinesDOPRINOSIDDOPRINOS(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs)

        Dim oRow As DataRow
        Dim grdDataRow As DataRow = CType(e.Cell.Row.ListObject, DataRowView).Row

        'Select form
        Me.SKUPPOREZAIDOPRINOSAController.SelectDOPRINOSIDDOPRINOS("", Nothing)

        oRow = Me.SKUPPOREZAIDOPRINOSAController.KeysRow
        If Not oRow Is Nothing Then

            grdDataRow.Item("IDDOPRINOS") = oRow.Item("IDDOPRINOS")
            grdDataRow.Item("NAZIVDOPRINOS") = oRow.Item("NAZIVDOPRINOS")
            grdDataRow.Item("MODOPRINOS") = oRow.Item("MODOPRINOS")
            grdDataRow.Item("PODOPRINOS") = oRow.Item("PODOPRINOS")
            grdDataRow.Item("MZDOPRINOS") = oRow.Item("MZDOPRINOS")
            grdDataRow.Item("PZDOPRINOS") = oRow.Item("PZDOPRINOS")
            grdDataRow.Item("PRIMATELJDOPRINOS1") = oRow.Item("PRIMATELJDOPRINOS1")
            grdDataRow.Item("PRIMATELJDOPRINOS2") = oRow.Item("PRIMATELJDOPRINOS2")
            grdDataRow.Item("SIFRAOPISAPLACANJADOPRINOS") = oRow.Item("SIFRAOPISAPLACANJADOPRINOS")
            grdDataRow.Item("OPISPLACANJADOPRINOS") = oRow.Item("OPISPLACANJADOPRINOS")
            grdDataRow.Item("VBDIDOPRINOS") = oRow.Item("VBDIDOPRINOS")
            grdDataRow.Item("ZRNDOPRINOS") = oRow.Item("ZRNDOPRINOS")
            grdDataRow.Item("MINDOPRINOS") = oRow.Item("MINDOPRINOS")
            grdDataRow.Item("MAXDOPRINOS") = oRow.Item("MAXDOPRINOS")
            grdDataRow.Item("STOPA") = oRow.Item("STOPA")
            grdDataRow.Item("IDVRSTADOPRINOS") = oRow.Item("IDVRSTADOPRINOS")
            grdDataRow.Item("NAZIVVRSTADOPRINOS") = oRow.Item("NAZIVVRSTADOPRINOS")

            ' The clicked cell's value is read back from its updated DataRow so the grid shows the
            ' selection without waiting for a rebind.
            e.Cell.Value = CType(e.Cell.Row.ListObject, DataRowView).Row.Item(e.Cell.Column.Key)
        End If
    End Sub

#End Region


    ''' <summary>
    ''' A period change with a known group key clears the controller and reloads the same group for
    ''' the picked date. That date is passed as both bounds of the period.
    ''' </summary>
    Private Sub dateCB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dateCB.ValueChanged
        ' A failure is reported in a message. If Fill fails, the controller stays as Clear left it.
        Try
            ' This uses the cached key when CopyRowsFromKeys or an earlier change already set it.
            ' Otherwise the key is read from KeysRow; without one nothing is cleared or reloaded.
            If keyIndex < 0 Then
                If SKUPPOREZAIDOPRINOSAController.KeysRow Is Nothing Then
                    Return
                End If
                keyIndex = CInt(SKUPPOREZAIDOPRINOSAController.KeysRow.Item("IDSKUPPOREZAIDOPRINOSA"))
            End If

            SKUPPOREZAIDOPRINOSAController.Clear()
            SKUPPOREZAIDOPRINOSAController.Fill(keyIndex, dateCB.Value, dateCB.Value)
        Catch ex As Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

#End Region ' DataGrid

#End Region

End Class
