' A single-record edit screen for elements: it inserts, updates, deletes or copies a row of the
' ELEMENT table held by ELEMENTController. LoadComponent must run after the controller is filled;
' it takes the mode, keys and dataset from the controller, rebinds the designer-made controls to
' that dataset, and hands the generic work to GenericFormClass. Confirm is then called by the host
' to end edits (or mark rows deleted) before saving, and ResumeBindingPostUpdate after a saved
' insert. The pickers and the Validating check write looked-up names straight into row 0 of the
' ELEMENT table.
Imports ZalbeNex
Imports System.Windows.Forms
Imports VGHelper

Public Class ELEMENTFormUserControl

    ''' <summary>
    ''' Created in LoadComponent; methods that use it before LoadComponent has run would fail on
    ''' Nothing.
    ''' </summary>
    Private m_BaseMethods As GenericFormClass
    Private m_Controller As ELEMENTController
    Private m_FrameworkDescription As String
    Private m_KeysRow As DataRow
    Private m_ForeignKeys As DataRow
    Private m_Mode As VallevanMode
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String
    Friend WithEvents erpGreska As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' Passed to GenericFormClass as False; the new code is instead set from MaxID in
    ''' LoadComponent.
    ''' </summary>
    Private m_AutoNumber As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        m_Controller = New ELEMENTController
        m_Controller.Mode = VallevanMode.Insert
        ' erpGreska carries the required-field marks, apart from errorProvider1, which is bound to the dataset.
        erpGreska = New ErrorProvider
        erpGreska.ContainerControl = Me
    End Sub

    <System.ComponentModel.Browsable(False)> _
    Public Property ELEMENTController() As ELEMENTController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As ELEMENTController)
            m_Controller = Value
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

    ''' <summary>
    ''' Only captions and key handlers are set here; data binding waits for LoadComponent.
    ''' </summary>
    Private Sub ELEMENTFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = " Elementi"
        errorProvider1.ContainerControl = Me

        m_FrameworkDescription = "Elementi"
        m_FirstLevelName = "ELEMENT"

        ' Enter moves focus on like Tab.
        AddHandler Me.textIDELEMENT.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textNAZIVELEMENT.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textIDVRSTAELEMENTA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textIDOSNOVAOSIGURANJA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPOSTOTAK.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textMOELEMENT.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPOELEMENT.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textMZELEMENT.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPZELEMENT.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textSIFRAOPISAPLACANJAELEMENT.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textOPISPLACANJAELEMENT.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.checkPOSTAVLJAMZPZSVIMVIRMANIMA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.checkZBRAJASATEUFONDSATI.KeyDown, AddressOf PretvoriEnterUTab
    End Sub

    ' Pregled obveznih polja
    Public Function ProvjeraObveznihPolja() As Boolean
        ' The messages for every empty required field are gathered so they appear in one box
        ' instead of one per field.
        Dim msgString As String = ""
        Dim titleString As String

        ' Trim makes a field of spaces count as empty. Each filled field has its mark cleared, so
        ' marks left from an earlier check disappear once the field is corrected.
        If Me.textIDELEMENT.Text.Trim = "" Then
            titleString = "Šifra elementa - obvezno za unos"
            erpGreska.SetError(Me.textIDELEMENT, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textIDELEMENT, "")
        End If
        If Me.textNAZIVELEMENT.Text.Trim = "" Then
            titleString = "Naziv elementa - obvezno za unos"
            erpGreska.SetError(Me.textNAZIVELEMENT, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textNAZIVELEMENT, "")
        End If
        If Me.textIDVRSTAELEMENTA.Text.Trim = "" Then
            titleString = "Vrsta elementa - obvezno za unos"
            erpGreska.SetError(Me.textIDVRSTAELEMENTA, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textIDVRSTAELEMENTA, "")
        End If

        ' With textIDELEMENT and textNAZIVELEMENT empty, the box lists two bulleted lines
        ' separated by a newline and the function returns False.
        If msgString <> "" Then
            MessageBox.Show("Prije spremanja ispravite podatke prema sljedećim uputama:" & vbNewLine & _
            msgString, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Registered for every editor in the Load handler, so Enter there moves focus to the next
    ''' control in tab order.
    ''' </summary>
    Private Sub PretvoriEnterUTab(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Public Sub LoadComponent()
        ' The mode, keys and foreign keys are read from the controller only here, so the
        ' controller must be set up before this call.
        m_Mode = m_Controller.Mode
        m_KeysRow = m_Controller.KeysRow
        m_ForeignKeys = m_Controller.ForeignKeys
        ' ChangeBinding finds its binding manager through dsELEMENTDataSet1, so it runs while that field still
        ' refers to the dataset the designer bound the controls to.
        ChangeBinding()
        dsELEMENTDataSet1 = m_Controller.ELEMENTDataSet

        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "ELEMENT", m_Mode, m_Controller.ELEMENTDataSet, _
            m_Controller.ELEMENTDataSet.Tables("ELEMENT").Columns, Me.Form_Fill_Panel.Controls, m_DataGrids, m_AutoNumber, 0)

        FormHelperClass.ChangeTablesDefaults(m_Controller.ELEMENTDataSet.Tables("ELEMENT"))
        m_BaseMethods.FormLoadStyle()

        ' Update and delete work on rows already loaded into the controller's dataset, so only
        ' their grid keys are set.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() Then
            m_BaseMethods.DataGridKeys(m_Controller.ELEMENTDataSet)
        End If

        If m_BaseMethods.IsInsert() Then
            ' The empty row is created first even in copy mode; CopyRows then clears the table and
            ' replaces it with the copied rows.
            m_BaseMethods.CreateNewRow(m_Controller.ELEMENTDataSet, m_ForeignKeys)
            ' Copy mode starts the new record from the one named by KeysRow.
            If m_Controller.CopyRows Then
                CopyRowsFromKeys()
            Else
                ' The new code is the highest stored code plus one.
                FormHelperClass.SetValue(Me.textIDELEMENT, CStr(DBFunkcije.MaxID("IDELEMENT", "ELEMENT", "") + 1), GetType(Int32))
            End If
            ' Runs after the new row is filled in, so the grid keys use the new row's values.
            m_BaseMethods.DataGridKeys(m_Controller.ELEMENTDataSet)
        End If

        Me.textIDELEMENT.Focus()
    End Sub

    ''' <summary>
    ''' Also valid to call again after the controller's dataset gets new data, as the original
    ''' comment notes.
    ''' </summary>
    Public Sub ChangeBinding()
        Dim oBindingManagerBase As BindingManagerBase = BindingContext.Item(dsELEMENTDataSet1, "ELEMENT")

        'called when data set source has changed as after copy rows - new data
        FormHelperClass.ChangeBinding(oBindingManagerBase, m_Controller.ELEMENTDataSet)
        ' errorProvider1 then shows the row and column errors of the controller's dataset next to
        ' the bound controls.
        errorProvider1.DataSource = m_Controller.ELEMENTDataSet

    End Sub

    ''' <summary>
    ''' Reads the record whose IDELEMENT is in the controller's KeysRow. CopyRows adds its values as
    ''' new rows, so the key field then shows the copied record's code.
    ''' </summary>
    Private Sub CopyRowsFromKeys()
        Dim copyDataSet As New ELEMENTDataSet
        DataAdapterFactory.GetELEMENTDataAdapter.Fill(copyDataSet, CInt(m_Controller.KeysRow.Item("IDELEMENT")))
        FormHelperClass.CopyRows(copyDataSet, m_Controller.ELEMENTDataSet, "ELEMENT")
    End Sub

    ''' <summary>
    ''' Nothing is written here; the rows are only marked deleted.
    ''' </summary>
    Private Sub DeleteMethod()
        ' Every first-level row is marked deleted; the caller writes the change.
        For Each oRow As DataRow In m_Controller.ELEMENTDataSet.Tables("ELEMENT").Rows
            oRow.Delete()
        Next
    End Sub

    ''' <summary>
    ''' The column names come from AttributeEnabledEnumeratorCollection over the ELEMENT columns.
    ''' </summary>
    Private Sub FirstLevelEndEdit()
        ' Each column binding is ended first, then the table binding, so pending edits reach the row.
        For Each columnName As String In New AttributeEnabledEnumeratorCollection(m_Controller.ELEMENTDataSet.Tables("ELEMENT").Columns)
            Me.BindingContext(m_Controller.ELEMENTDataSet, "ELEMENT." & columnName).EndCurrentEdit()
        Next
        Me.BindingContext(m_Controller.ELEMENTDataSet, "ELEMENT").EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' Returns True when the dataset is ready to be written. In delete mode, no validation is done
    ''' and the rows are marked deleted.
    ''' </summary>
    Public Function Confirm() As Boolean
        ' Moving focus off the active editor lets it validate and commit its value.
        Form_Fill_Panel.Focus()
        If m_BaseMethods.IsDelete Then
            DeleteMethod()
            Return True
        End If

        ' The panel takes no focus, so every editor is validated here and writes its value through
        ' its binding before the rows are ended.
        Me.ValidateChildren()
        ' On a validation error the edits are not ended and False is returned, so the host does
        ' not save.
        If errorProviderValidator1.HasErrors Then
            Return False
        End If

        FirstLevelEndEdit()
        Return True
    End Function

    ''' <summary>
    ''' Called after a save; when it runs on an update, nothing changes.
    ''' </summary>
    Public Sub ResumeBindingPostUpdate()
        ' After an insert is saved the control goes on in update mode with the saved row.
        If m_Controller.ELEMENTDataSet.Tables("ELEMENT").Rows.Count > 0 AndAlso m_BaseMethods.IsInsert Then
            m_Mode = VallevanMode.Update
            m_BaseMethods.Mode = m_Mode
            ' The first row becomes the keys row, so later saves update the record that was just
            ' inserted.
            m_KeysRow = m_Controller.ELEMENTDataSet.Tables("ELEMENT").Rows(0)
            m_BaseMethods.FormLoadStyle()
            m_BaseMethods.SetDefaultValues(m_Controller.ELEMENTDataSet)
        End If
    End Sub

    ''' <summary>
    ''' In update and delete the key is fixed, so the key check runs only for a new record.
    ''' </summary>
    Private Sub KeyValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDELEMENT.Validated
        If m_BaseMethods.IsInsert Then
            m_BaseMethods.KeyValidatedBase(Me.ELEMENTController.ELEMENTDataSet)
        End If
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetNullItem.Click
        m_BaseMethods.SetNullItemClickBase(Me.ELEMENTController.ELEMENTDataSet, sender)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles contextMenu1.Popup
        m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.ELEMENTController.ELEMENTDataSet)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles textIDELEMENT.MouseEnter, textNAZIVELEMENT.MouseEnter, textIDVRSTAELEMENTA.MouseEnter, textIDOSNOVAOSIGURANJA.MouseEnter, textPOSTOTAK.MouseEnter, textMOELEMENT.MouseEnter, textPOELEMENT.MouseEnter, textMZELEMENT.MouseEnter, textPZELEMENT.MouseEnter, textSIFRAOPISAPLACANJAELEMENT.MouseEnter, textOPISPLACANJAELEMENT.MouseEnter, checkPOSTAVLJAMZPZSVIMVIRMANIMA.MouseEnter, checkZBRAJASATEUFONDSATI.MouseEnter
        m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.ELEMENTController.ELEMENTDataSet, sender)
    End Sub

    ''' <summary>
    ''' The cast holds because only these three numeric editors are wired to this handler; selecting
    ''' all lets typing replace the old number.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDELEMENT.Enter, textIDVRSTAELEMENTA.Enter, textPOSTOTAK.Enter
        ' select numeric field content
        CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor).SelectAll()
    End Sub

    Private Sub CallPromptIDVRSTAELEMENTA(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDVRSTAELEMENTA.EditorButtonClick
        Dim oRow As DataRow
        ' The ELEMENT table is expected to hold its edited row at index 0.
        Dim row As DataRow = Me.ELEMENTController.ELEMENTDataSet.Tables("ELEMENT").Rows(0)

        Me.ELEMENTController.SelectVRSTAELEMENTIDVRSTAELEMENTA("", Nothing)

        ' A closed picker leaves KeysRow Nothing and the row unchanged.
        oRow = Me.ELEMENTController.KeysRow
        If Not oRow Is Nothing Then
            row.Item("IDVRSTAELEMENTA") = oRow.Item("IDVRSTAELEMENTA")
            row.Item("NAZIVVRSTAELEMENT") = oRow.Item("NAZIVVRSTAELEMENT")
            ' Refreshing the currency manager makes the bound editors show the values written
            ' straight into the row.
            CType(Me.BindingContext(Me.ELEMENTController.ELEMENTDataSet, "ELEMENT"), CurrencyManager).Refresh()
        End If
    End Sub

    Private Sub CallPromptIDOSNOVAOSIGURANJA(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDOSNOVAOSIGURANJA.EditorButtonClick
        Dim oRow As DataRow
        Dim row As DataRow = Me.ELEMENTController.ELEMENTDataSet.Tables("ELEMENT").Rows(0)

        Me.ELEMENTController.SelectOSNOVAOSIGURANJAIDOSNOVAOSIGURANJA("", Nothing)

        ' A closed picker leaves KeysRow Nothing and the row unchanged.
        oRow = Me.ELEMENTController.KeysRow
        If Not oRow Is Nothing Then
            row.Item("IDOSNOVAOSIGURANJA") = oRow.Item("IDOSNOVAOSIGURANJA")
            row.Item("NAZIVOSNOVAOSIGURANJA") = oRow.Item("NAZIVOSNOVAOSIGURANJA")
            ' The overlap flag of the chosen basis is copied along with its code and name.
            row.Item("RAZDOBLJESESMIJEPREKLAPATI") = oRow.Item("RAZDOBLJESESMIJEPREKLAPATI")
            CType(Me.BindingContext(Me.ELEMENTController.ELEMENTDataSet, "ELEMENT"), CurrencyManager).Refresh()
        End If
    End Sub

    Private Sub CheckForeignKeyValueExistanceVRSTAELEMENTA(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles textIDVRSTAELEMENTA.Validating
        ' A typed code shows its type's name, as a choice in the picker does; an unknown code shows none.
        If m_BaseMethods.IsDelete Then Exit Sub ' in a delete the row is gone, or marked deleted if the delete was refused
        Dim vrste As New VRSTAELEMENTDataSet
        ' The AndAlso skips the lookup for an empty field, so nasao is False and no conversion of
        ' an empty Value is tried. For example, a typed 3 that exists shows its type's name, while
        ' 999 that does not exist shows an empty name.
        Dim nasao As Boolean = textIDVRSTAELEMENTA.Text.Trim <> "" AndAlso DataAdapterFactory.GetVRSTAELEMENTDataAdapter.FillByIDVRSTAELEMENTA(vrste, CInt(textIDVRSTAELEMENTA.Value))
        ' e.Cancel is never set, so an unknown code does not keep the focus in the field.
        Me.ELEMENTController.ELEMENTDataSet.Tables("ELEMENT").Rows(0).Item("NAZIVVRSTAELEMENT") = If(nasao, vrste.VRSTAELEMENT.Rows(0)("NAZIVVRSTAELEMENT"), "")
        ' The name box reads the new value back from its binding right away, without waiting for a
        ' refresh of the whole form.
        textNAZIVVRSTAELEMENT.DataBindings("Text").ReadValue()
    End Sub

End Class
