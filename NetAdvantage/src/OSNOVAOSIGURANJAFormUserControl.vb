' Edits one record of the OSNOVAOSIGURANJA table, which lives in the controller's dataset, in
' insert, update or delete mode. The constructor starts the controller in insert mode.
' LoadComponent then reads mode, keys and foreign keys from the controller, rebinds the designer's
' controls to the controller's dataset and builds the GenericFormClass helper that the event
' handlers delegate to. When inserting, it also creates or copies the record.
' ProvjeraObveznihPolja marks the two required fields when they are blank. Confirm either marks
' the rows deleted or validates the editors and ends pending edits, and ResumeBindingPostUpdate
' moves a saved insert into update mode.
Imports ZalbeNex
Imports System.Windows.Forms

Public Class OSNOVAOSIGURANJAFormUserControl

    ''' <summary>
    ''' Built in LoadComponent; the handlers below all call into it, so LoadComponent has to run
    ''' before they fire.
    ''' </summary>
    Private m_BaseMethods As GenericFormClass
    ''' <summary>
    ''' Holds the dataset, mode, keys and picker results that this control reads and writes; it can
    ''' be replaced through the property.
    ''' </summary>
    Private m_Controller As OSNOVAOSIGURANJAController
    Private m_FrameworkDescription As String
    ''' <summary>
    ''' Copied from the controller at load; after a saved insert it points at row 0 of the table.
    ''' </summary>
    Private m_KeysRow As DataRow
    Private m_ForeignKeys As DataRow
    ''' <summary>
    ''' A snapshot of the controller's mode at load; only ResumeBindingPostUpdate changes it
    ''' afterwards, and it also pushes the change into m_BaseMethods.
    ''' </summary>
    Private m_Mode As VallevanMode
    ''' <summary>
    ''' Passed to GenericFormClass empty; nothing in this control adds a grid to it.
    ''' </summary>
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String
    Friend WithEvents erpGreska As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' Passed to GenericFormClass as False, and no code here fills the key, so the user types it.
    ''' </summary>
    Private m_AutoNumber As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Insert is the starting mode, so a control loaded without further setup creates a new
        ' record.
        m_Controller = New OSNOVAOSIGURANJAController
        m_Controller.Mode = VallevanMode.Insert
        ' erpGreska carries the required-field marks, apart from errorProvider1, which is bound to the dataset.
        erpGreska = New ErrorProvider
        ' ContainerControl = Me lets the provider place its icons beside the editors of this
        ' control.
        erpGreska.ContainerControl = Me
    End Sub

    <System.ComponentModel.Browsable(False)> _
    Public Property OSNOVAOSIGURANJAController() As OSNOVAOSIGURANJAController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As OSNOVAOSIGURANJAController)
            ' LoadComponent reads mode, keys and dataset from this object, so a replacement must
            ' be set before it runs.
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

    Private Sub OSNOVAOSIGURANJAFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = " Osnove osiguranja"
        ' errorProvider1 gets its data source later, in ChangeBinding.
        errorProvider1.ContainerControl = Me

        m_FrameworkDescription = "Osnove osiguranja"
        m_FirstLevelName = "OSNOVAOSIGURANJA"

        ' Enter moves focus on like Tab.
        AddHandler Me.textIDOSNOVAOSIGURANJA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textNAZIVOSNOVAOSIGURANJA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.checkRAZDOBLJESESMIJEPREKLAPATI.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textZAMOOIDOSNOVAOSIGURANJA.KeyDown, AddressOf PretvoriEnterUTab
    End Sub

    ' Pregled obveznih polja
    Public Function ProvjeraObveznihPolja() As Boolean
        ' Collects one bulleted line per blank field; a newline is added only between entries, so
        ' two blank fields give two lines with one break.
        Dim msgString As String = ""
        Dim titleString As String

        ' Trim makes a whitespace-only entry count as blank; the Else branch clears an earlier
        ' mark once the field is filled.
        If Me.textIDOSNOVAOSIGURANJA.Text.Trim = "" Then
            titleString = "Šifra osnove osiguranja - obvezno za unos"
            erpGreska.SetError(Me.textIDOSNOVAOSIGURANJA, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textIDOSNOVAOSIGURANJA, "")
        End If
        If Me.textNAZIVOSNOVAOSIGURANJA.Text.Trim = "" Then
            titleString = "Naziv osnove osiguranja - obvezno za unos"
            erpGreska.SetError(Me.textNAZIVOSNOVAOSIGURANJA, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textNAZIVOSNOVAOSIGURANJA, "")
        End If

        ' A False return comes after the warning is shown; True means both fields hold non-blank
        ' text.
        If msgString <> "" Then
            MessageBox.Show("Prije spremanja ispravite podatke prema sljedećim uputama:" & vbNewLine & _
            msgString, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        Return True
    End Function

    Private Sub PretvoriEnterUTab(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' SendKeys moves focus to the next control in tab order, just as the Tab key would.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Public Sub LoadComponent()
        ' Mode and keys are taken once here; later changes on the controller reach this control
        ' only through another LoadComponent.
        m_Mode = m_Controller.Mode
        m_KeysRow = m_Controller.KeysRow
        m_ForeignKeys = m_Controller.ForeignKeys
        ' ChangeBinding finds its binding manager through dsOSNOVAOSIGURANJADataSet1, so it runs while that field still
        ' refers to the dataset the designer bound the controls to.
        ChangeBinding()
        ' From here on, the designer's dataset field and the controller's dataset are the same
        ' object.
        dsOSNOVAOSIGURANJADataSet1 = m_Controller.OSNOVAOSIGURANJADataSet

        ' The helper gets the table name, the mode, the dataset, its columns and the panel's
        ' controls, which it works over for styling, defaults and key checks.
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "OSNOVAOSIGURANJA", m_Mode, m_Controller.OSNOVAOSIGURANJADataSet, _
            m_Controller.OSNOVAOSIGURANJADataSet.Tables("OSNOVAOSIGURANJA").Columns, Me.Form_Fill_Panel.Controls, m_DataGrids, m_AutoNumber, 0)

        FormHelperClass.ChangeTablesDefaults(m_Controller.OSNOVAOSIGURANJADataSet.Tables("OSNOVAOSIGURANJA"))
        m_BaseMethods.FormLoadStyle()

        ' In update and delete mode, DataGridKeys runs on the data already loaded; an insert calls
        ' it only after its row exists.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() Then
            m_BaseMethods.DataGridKeys(m_Controller.OSNOVAOSIGURANJADataSet)
        End If

        If m_BaseMethods.IsInsert() Then
            ' The new row receives the foreign keys taken from the controller; a copy then
            ' overwrites its fields.
            m_BaseMethods.CreateNewRow(m_Controller.OSNOVAOSIGURANJADataSet, m_ForeignKeys)
            ' Copy mode starts the new record from the one named by KeysRow.
            If m_Controller.CopyRows Then
                CopyRowsFromKeys()
            End If
            m_BaseMethods.DataGridKeys(m_Controller.OSNOVAOSIGURANJADataSet)
        End If

        ' Focus starts on the key field, which is the first field checked by
        ' ProvjeraObveznihPolja.
        Me.textIDOSNOVAOSIGURANJA.Focus()
    End Sub

    Public Sub ChangeBinding()
        ' The manager is found by the dataset object plus the member "OSNOVAOSIGURANJA", the pair
        ' the designer's bindings were made against.
        Dim oBindingManagerBase As BindingManagerBase = BindingContext.Item(dsOSNOVAOSIGURANJADataSet1, "OSNOVAOSIGURANJA")

        'called when data set source has changed as after copy rows - new data
        FormHelperClass.ChangeBinding(oBindingManagerBase, m_Controller.OSNOVAOSIGURANJADataSet)
        ' errorProvider1 then shows the row and column errors of the controller's dataset.
        errorProvider1.DataSource = m_Controller.OSNOVAOSIGURANJADataSet

    End Sub

    Private Sub CopyRowsFromKeys()
        Dim copyDataSet As New OSNOVAOSIGURANJADataSet
        ' The source record is loaded into a separate dataset, keyed by its IDOSNOVAOSIGURANJA
        ' converted with CStr, and only its values are copied into the controller's table.
        DataAdapterFactory.GetOSNOVAOSIGURANJADataAdapter.Fill(copyDataSet, CStr(m_Controller.KeysRow.Item("IDOSNOVAOSIGURANJA")))
        FormHelperClass.CopyRows(copyDataSet, m_Controller.OSNOVAOSIGURANJADataSet, "OSNOVAOSIGURANJA")
    End Sub

    ''' <summary>
    ''' Called only from Confirm in delete mode.
    ''' </summary>
    Private Sub DeleteMethod()
        ' Every first-level row is marked deleted; the caller writes the change.
        For Each oRow As DataRow In m_Controller.OSNOVAOSIGURANJADataSet.Tables("OSNOVAOSIGURANJA").Rows
            oRow.Delete()
        Next
    End Sub

    Private Sub FirstLevelEndEdit()
        ' Each column binding is ended first, then the table binding, so pending edits reach the row.
        For Each columnName As String In New AttributeEnabledEnumeratorCollection(m_Controller.OSNOVAOSIGURANJADataSet.Tables("OSNOVAOSIGURANJA").Columns)
            ' The binding member "OSNOVAOSIGURANJA.<column>" selects the manager for that one
            ' column.
            Me.BindingContext(m_Controller.OSNOVAOSIGURANJADataSet, "OSNOVAOSIGURANJA." & columnName).EndCurrentEdit()
        Next
        Me.BindingContext(m_Controller.OSNOVAOSIGURANJADataSet, "OSNOVAOSIGURANJA").EndCurrentEdit()
    End Sub

    Public Function Confirm() As Boolean
        ' Moving focus off the active editor lets it validate and commit its value.
        Form_Fill_Panel.Focus()
        ' Delete mode returns True without any validation or required-field check.
        If m_BaseMethods.IsDelete Then
            DeleteMethod()
            Return True
        End If

        ' The panel takes no focus, so every editor is validated here and writes its value through
        ' its binding before the rows are ended.
        Me.ValidateChildren()
        ' On a validation error, nothing has been ended and the edits stay pending in the
        ' bindings.
        If errorProviderValidator1.HasErrors Then
            Return False
        End If

        FirstLevelEndEdit()
        Return True
    End Function

    Public Sub ResumeBindingPostUpdate()
        ' After an insert is saved the control goes on in update mode with the saved row.
        If m_Controller.OSNOVAOSIGURANJADataSet.Tables("OSNOVAOSIGURANJA").Rows.Count > 0 AndAlso m_BaseMethods.IsInsert Then
            m_Mode = VallevanMode.Update
            m_BaseMethods.Mode = m_Mode
            ' The control handles a single record, so row 0 is the one just saved.
            m_KeysRow = m_Controller.OSNOVAOSIGURANJADataSet.Tables("OSNOVAOSIGURANJA").Rows(0)
            m_BaseMethods.FormLoadStyle()
            ' Default values are applied again for the record now in update mode.
            m_BaseMethods.SetDefaultValues(m_Controller.OSNOVAOSIGURANJADataSet)
        End If
    End Sub

    Private Sub KeyValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDOSNOVAOSIGURANJA.Validated
        ' The key is checked only for a new record; in update mode it already exists.
        If m_BaseMethods.IsInsert Then
            m_BaseMethods.KeyValidatedBase(Me.OSNOVAOSIGURANJAController.OSNOVAOSIGURANJADataSet)
        End If
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetNullItem.Click
        m_BaseMethods.SetNullItemClickBase(Me.OSNOVAOSIGURANJAController.OSNOVAOSIGURANJADataSet, sender)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles contextMenu1.Popup
        m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.OSNOVAOSIGURANJAController.OSNOVAOSIGURANJADataSet)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles textIDOSNOVAOSIGURANJA.MouseEnter, textNAZIVOSNOVAOSIGURANJA.MouseEnter, checkRAZDOBLJESESMIJEPREKLAPATI.MouseEnter, textZAMOOIDOSNOVAOSIGURANJA.MouseEnter
        m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.OSNOVAOSIGURANJAController.OSNOVAOSIGURANJADataSet, sender)
    End Sub

    Private Sub CallPromptZAMOOIDOSNOVAOSIGURANJA(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textZAMOOIDOSNOVAOSIGURANJA.EditorButtonClick
        Dim oRow As DataRow
        ' The picked value is written into the first row, the record bound to the editors.
        Dim row As DataRow = Me.OSNOVAOSIGURANJAController.OSNOVAOSIGURANJADataSet.Tables("OSNOVAOSIGURANJA").Rows(0)

        ' The picker reports its choice through the controller's KeysRow, which is read right
        ' after this call.
        Me.OSNOVAOSIGURANJAController.SelectOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA("", Nothing)

        ' A closed picker leaves KeysRow Nothing and the row unchanged.
        oRow = Me.OSNOVAOSIGURANJAController.KeysRow
        If Not oRow Is Nothing Then
            ' The record takes the IDOSNOVAOSIGURANJA of the picked row, so it refers to another
            ' record of the same table.
            row.Item("ZAMOOIDOSNOVAOSIGURANJA") = oRow.Item("IDOSNOVAOSIGURANJA")
            ' The value was set on the row and not through the editor, so Refresh repaints the
            ' bound controls.
            CType(Me.BindingContext(Me.OSNOVAOSIGURANJAController.OSNOVAOSIGURANJADataSet, "OSNOVAOSIGURANJA"), CurrencyManager).Refresh()
        End If
    End Sub

End Class
