' Provides a data-bound editor for one row of the DOPRINOS table, driven by a DOPRINOSController
' that supplies the mode, the keys row, the foreign keys and the dataset. The Load event sets the
' names, then LoadComponent rebinds the designer's controls to the controller's dataset and builds
' the GenericFormClass helper that the event handlers use. On save, ProvjeraObveznihPolja checks
' the two required fields and Confirm either marks the row deleted or commits the editors' values.
' After an insert is saved, ResumeBindingPostUpdate switches the form to update mode. A picker
' button and a Validating check keep NAZIVVRSTADOPRINOS in line with the typed IDVRSTADOPRINOS.
Imports ZalbeNex
Imports System.Windows.Forms
Imports VGHelper

Public Class DOPRINOSFormUserControl

    ''' <summary>
    ''' Set only in LoadComponent, so every handler that calls it needs LoadComponent to have run
    ''' first.
    ''' </summary>
    Private m_BaseMethods As GenericFormClass
    Private m_Controller As DOPRINOSController
    Private m_FrameworkDescription As String
    Private m_KeysRow As DataRow
    Private m_ForeignKeys As DataRow
    ''' <summary>
    ''' Copied from the controller in LoadComponent; only ResumeBindingPostUpdate changes it
    ''' afterwards.
    ''' </summary>
    Private m_Mode As VallevanMode
    ''' <summary>
    ''' Stays empty in this form; GenericFormClass receives it as its grid list.
    ''' </summary>
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String
    Friend WithEvents erpGreska As System.Windows.Forms.ErrorProvider
    Private m_AutoNumber As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Defaults to insert mode; a caller can swap in its own controller through the property
        ' before calling LoadComponent.
        m_Controller = New DOPRINOSController
        m_Controller.Mode = VallevanMode.Insert
        ' erpGreska carries the required-field marks, apart from errorProvider1, which is bound to the dataset.
        erpGreska = New ErrorProvider
        erpGreska.ContainerControl = Me
    End Sub

    <System.ComponentModel.Browsable(False)> _
    Public Property DOPRINOSController() As DOPRINOSController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As DOPRINOSController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' LoadComponent overwrites this from the controller's KeysRow, so a value set here beforehand
    ''' does not survive it.
    ''' </summary>
    Public Property KeysRow() As DataRow
        Get
            Return m_KeysRow
        End Get
        Set(ByVal Value As DataRow)
            m_KeysRow = Value
        End Set
    End Property

    ''' <summary>
    ''' The description and first-level name set here are passed to GenericFormClass in
    ''' LoadComponent, so Load has to have run before LoadComponent for them to be filled.
    ''' </summary>
    Private Sub DOPRINOSFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = " Doprinosi"
        errorProvider1.ContainerControl = Me

        m_FrameworkDescription = "Doprinosi"
        m_FirstLevelName = "DOPRINOS"

        ' Enter moves focus on like Tab.
        AddHandler Me.textIDDOPRINOS.KeyDown, AddressOf PretvoriEnterUTab
        ' The same editors, with the key field above, are also the MouseEnter sources for the
        ' tooltip handler.
        AddHandler Me.textNAZIVDOPRINOS.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textIDVRSTADOPRINOS.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textSTOPA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textMODOPRINOS.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPODOPRINOS.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textMZDOPRINOS.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPZDOPRINOS.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPRIMATELJDOPRINOS1.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPRIMATELJDOPRINOS2.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textSIFRAOPISAPLACANJADOPRINOS.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textOPISPLACANJADOPRINOS.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textVBDIDOPRINOS.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textZRNDOPRINOS.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textMINDOPRINOS.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textMAXDOPRINOS.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.datePickerVRIJEDIOD.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.datePickerVRIJEDIDO.KeyDown, AddressOf PretvoriEnterUTab
    End Sub

    ' Pregled obveznih polja
    Public Function ProvjeraObveznihPolja() As Boolean
        ' Each failed check adds one bullet line; with both fields empty the box lists two lines
        ' joined by vbNewLine.
        Dim msgString As String = ""
        Dim titleString As String

        ' Trim makes a field holding only spaces count as empty.
        If Me.textIDDOPRINOS.Text.Trim = "" Then
            titleString = "Šifra doprinosa - obvezno za unos"
            erpGreska.SetError(Me.textIDDOPRINOS, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            ' Clearing with an empty string removes a mark left by an earlier failed check.
            erpGreska.SetError(Me.textIDDOPRINOS, "")
        End If
        If Me.textNAZIVDOPRINOS.Text.Trim = "" Then
            titleString = "Naziv doprinosa - obvezno za unos"
            erpGreska.SetError(Me.textNAZIVDOPRINOS, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textNAZIVDOPRINOS, "")
        End If

        If msgString <> "" Then
            MessageBox.Show("Prije spremanja ispravite podatke prema sljedećim uputama:" & vbNewLine & _
            msgString, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' False tells the caller not to save; the marks stay on the fields until the next
            ' check.
            Return False
        End If

        Return True
    End Function

    Private Sub PretvoriEnterUTab(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' The Tab is sent to the focused control, so focus moves to the next control in tab order;
        ' the Enter key itself is not suppressed.
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Builds the form's state from the controller; it must run after the controller's mode, keys
    ''' and dataset are set.
    ''' </summary>
    Public Sub LoadComponent()
        m_Mode = m_Controller.Mode
        m_KeysRow = m_Controller.KeysRow
        m_ForeignKeys = m_Controller.ForeignKeys
        ' ChangeBinding finds its binding manager through dsDOPRINOSDataSet1, so it runs while that field still
        ' refers to the dataset the designer bound the controls to.
        ChangeBinding()
        dsDOPRINOSDataSet1 = m_Controller.DOPRINOSDataSet

        ' The helper gets the table's columns and the panel's controls, so its style, tooltip and
        ' null-item methods work on this table's fields.
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "DOPRINOS", m_Mode, m_Controller.DOPRINOSDataSet, _
            m_Controller.DOPRINOSDataSet.Tables("DOPRINOS").Columns, Me.Form_Fill_Panel.Controls, m_DataGrids, m_AutoNumber, 0)

        FormHelperClass.ChangeTablesDefaults(m_Controller.DOPRINOSDataSet.Tables("DOPRINOS"))
        m_BaseMethods.FormLoadStyle()

        ' In update and delete the dataset already holds the stored row, so only the grid keys are
        ' set.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() Then
            m_BaseMethods.DataGridKeys(m_Controller.DOPRINOSDataSet)
        End If

        ' Insert adds a new row seeded with the foreign keys; without copy mode the key is MaxID
        ' plus one, e.g. a stored maximum of 41 puts "42" into the key field as an Int32.
        If m_BaseMethods.IsInsert() Then
            m_BaseMethods.CreateNewRow(m_Controller.DOPRINOSDataSet, m_ForeignKeys)
            ' Copy mode starts the new record from the one named by KeysRow.
            If m_Controller.CopyRows Then
                CopyRowsFromKeys()
            Else
                ' The new code is the highest stored code plus one.
                FormHelperClass.SetValue(Me.textIDDOPRINOS, CStr(DBFunkcije.MaxID("IDDOPRINOS", "DOPRINOS", "") + 1), GetType(Int32))
            End If
            m_BaseMethods.DataGridKeys(m_Controller.DOPRINOSDataSet)
        End If

        ' Focusing the key field triggers numericEditor_Enter, which selects its content.
        Me.textIDDOPRINOS.Focus()
    End Sub

    Public Sub ChangeBinding()
        ' The manager is looked up by the old dataset and table name, then pointed at the
        ' controller's dataset.
        Dim oBindingManagerBase As BindingManagerBase = BindingContext.Item(dsDOPRINOSDataSet1, "DOPRINOS")

        'called when data set source has changed as after copy rows - new data
        FormHelperClass.ChangeBinding(oBindingManagerBase, m_Controller.DOPRINOSDataSet)
        ' errorProvider1 now shows the row and column errors of the controller's dataset.
        errorProvider1.DataSource = m_Controller.DOPRINOSDataSet

    End Sub

    Private Sub CopyRowsFromKeys()
        ' Loads the record whose IDDOPRINOS matches the controller's KeysRow into a separate
        ' dataset and copies its rows into the one being edited; KeysRow must be set and its
        ' IDDOPRINOS must convert to Integer.
        Dim copyDataSet As New DOPRINOSDataSet
        DataAdapterFactory.GetDOPRINOSDataAdapter.Fill(copyDataSet, CInt(m_Controller.KeysRow.Item("IDDOPRINOS")))
        FormHelperClass.CopyRows(copyDataSet, m_Controller.DOPRINOSDataSet, "DOPRINOS")
    End Sub

    Private Sub DeleteMethod()
        ' Every first-level row is marked deleted; the caller writes the change.
        For Each oRow As DataRow In m_Controller.DOPRINOSDataSet.Tables("DOPRINOS").Rows
            oRow.Delete()
        Next
    End Sub

    Private Sub FirstLevelEndEdit()
        ' Each column binding is ended first, then the table binding, so pending edits reach the row.
        For Each columnName As String In New AttributeEnabledEnumeratorCollection(m_Controller.DOPRINOSDataSet.Tables("DOPRINOS").Columns)
            ' Each column binding is found under the path "DOPRINOS.<column>", one for each name
            ' the collection yields.
            Me.BindingContext(m_Controller.DOPRINOSDataSet, "DOPRINOS." & columnName).EndCurrentEdit()
        Next
        Me.BindingContext(m_Controller.DOPRINOSDataSet, "DOPRINOS").EndCurrentEdit()
    End Sub

    Public Function Confirm() As Boolean
        ' Moving focus off the active editor lets it validate and commit its value.
        Form_Fill_Panel.Focus()
        ' Delete skips validation and EndEdit, because the values are not kept.
        If m_BaseMethods.IsDelete Then
            DeleteMethod()
            Return True
        End If

        ' The panel takes no focus, so every editor is validated here and writes its value through
        ' its binding before the rows are ended.
        Me.ValidateChildren()
        ' Errors found by the validator during ValidateChildren stop the save before any edit is
        ' ended.
        If errorProviderValidator1.HasErrors Then
            Return False
        End If

        ' Only reached when validation passed, so the row receives committed values.
        FirstLevelEndEdit()
        Return True
    End Function

    Public Sub ResumeBindingPostUpdate()
        ' After an insert is saved the control goes on in update mode with the saved row.
        If m_Controller.DOPRINOSDataSet.Tables("DOPRINOS").Rows.Count > 0 AndAlso m_BaseMethods.IsInsert Then
            m_Mode = VallevanMode.Update
            m_BaseMethods.Mode = m_Mode
            ' The saved row becomes the keys row for later update calls.
            m_KeysRow = m_Controller.DOPRINOSDataSet.Tables("DOPRINOS").Rows(0)
            m_BaseMethods.FormLoadStyle()
            m_BaseMethods.SetDefaultValues(m_Controller.DOPRINOSDataSet)
        End If
    End Sub

    Private Sub KeyValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDDOPRINOS.Validated
        ' Outside insert mode a change of key focus does nothing.
        If m_BaseMethods.IsInsert Then
            m_BaseMethods.KeyValidatedBase(Me.DOPRINOSController.DOPRINOSDataSet)
        End If
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetNullItem.Click
        m_BaseMethods.SetNullItemClickBase(Me.DOPRINOSController.DOPRINOSDataSet, sender)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles contextMenu1.Popup
        m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.DOPRINOSController.DOPRINOSDataSet)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles textIDDOPRINOS.MouseEnter, textNAZIVDOPRINOS.MouseEnter, textIDVRSTADOPRINOS.MouseEnter, textSTOPA.MouseEnter, textMODOPRINOS.MouseEnter, textPODOPRINOS.MouseEnter, textMZDOPRINOS.MouseEnter, textPZDOPRINOS.MouseEnter, textPRIMATELJDOPRINOS1.MouseEnter, textPRIMATELJDOPRINOS2.MouseEnter, textSIFRAOPISAPLACANJADOPRINOS.MouseEnter, textOPISPLACANJADOPRINOS.MouseEnter, textVBDIDOPRINOS.MouseEnter, textZRNDOPRINOS.MouseEnter, textMINDOPRINOS.MouseEnter, textMAXDOPRINOS.MouseEnter, datePickerVRIJEDIOD.MouseEnter, datePickerVRIJEDIDO.MouseEnter
        m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.DOPRINOSController.DOPRINOSDataSet, sender)
    End Sub

    ''' <summary>
    ''' Every control in this Handles list must be an UltraNumericEditor, or the cast below throws.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDDOPRINOS.Enter, textIDVRSTADOPRINOS.Enter, textSTOPA.Enter, textMINDOPRINOS.Enter, textMAXDOPRINOS.Enter
        ' select numeric field content
        CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor).SelectAll()
    End Sub

    Private Sub CallPromptIDVRSTADOPRINOS(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDVRSTADOPRINOS.EditorButtonClick
        Dim oRow As DataRow
        ' Takes the first row of the table, so a row must already exist when the button is
        ' clicked.
        Dim row As DataRow = Me.DOPRINOSController.DOPRINOSDataSet.Tables("DOPRINOS").Rows(0)

        ' The controller shows the selection and leaves the chosen row in its KeysRow.
        Me.DOPRINOSController.SelectVRSTADOPRINOSIDVRSTADOPRINOS("", Nothing)

        ' A closed picker leaves KeysRow Nothing and the row unchanged.
        oRow = Me.DOPRINOSController.KeysRow
        If Not oRow Is Nothing Then
            ' Both the code and its name are copied, so the name box matches without a database
            ' lookup.
            row.Item("IDVRSTADOPRINOS") = oRow.Item("IDVRSTADOPRINOS")
            row.Item("NAZIVVRSTADOPRINOS") = oRow.Item("NAZIVVRSTADOPRINOS")
            ' Refresh pushes the changed row values back into the bound controls.
            CType(Me.BindingContext(Me.DOPRINOSController.DOPRINOSDataSet, "DOPRINOS"), CurrencyManager).Refresh()
        End If
    End Sub

    Private Sub CheckForeignKeyValueExistanceVRSTADOPRINOS(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles textIDVRSTADOPRINOS.Validating
        ' A typed code shows its type's name, as a choice in the picker does; an unknown code shows none.
        If m_BaseMethods.IsDelete Then Exit Sub ' in a delete the row is gone, or marked deleted if the delete was refused
        Dim vrste As New VRSTADOPRINOSDataSet
        ' AndAlso skips the query and the CInt conversion for an empty field; e.g. "" gives nasao
        ' False and a name of "", while a code with a stored row gives True.
        Dim nasao As Boolean = textIDVRSTADOPRINOS.Text.Trim <> "" AndAlso DataAdapterFactory.GetVRSTADOPRINOSDataAdapter.FillByIDVRSTADOPRINOS(vrste, CInt(textIDVRSTADOPRINOS.Value))
        Me.DOPRINOSController.DOPRINOSDataSet.Tables("DOPRINOS").Rows(0).Item("NAZIVVRSTADOPRINOS") = If(nasao, vrste.VRSTADOPRINOS.Rows(0)("NAZIVVRSTADOPRINOS"), "")
        ' ReadValue reloads the name box from the row, since the row changed outside its binding.
        textNAZIVVRSTADOPRINOS.DataBindings("Text").ReadValue()
    End Sub

End Class
