Imports ZalbeNex
Imports System.Windows.Forms
Imports VGHelper

Namespace GarraBex

Public Class OBUSTAVAFormUserControl

    Private m_BaseMethods As GenericFormClass
    Private m_Controller As OBUSTAVAController
    Private m_FrameworkDescription As String
    Private m_KeysRow As DataRow
    Private m_ForeignKeys As DataRow
    Private m_Mode As VallevanMode
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String
    Friend WithEvents erpGreska As System.Windows.Forms.ErrorProvider
    Private m_AutoNumber As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' A new control starts in insert mode until the caller sets the controller's mode.
        m_Controller = New OBUSTAVAController
        m_Controller.Mode = VallevanMode.Insert
        ' erpGreska carries the required-field marks, apart from errorProvider1, which is bound to the dataset.
        erpGreska = New ErrorProvider
        erpGreska.ContainerControl = Me
    End Sub

    <System.ComponentModel.Browsable(False)> _
    Public Property OBUSTAVAController() As OBUSTAVAController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As OBUSTAVAController)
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

    Private Sub OBUSTAVAFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = " Obustave"
        errorProvider1.ContainerControl = Me

        m_FrameworkDescription = "Obustave"
        m_FirstLevelName = "OBUSTAVA"

        ' Enter moves focus on like Tab.
        AddHandler Me.textIDOBUSTAVA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textNAZIVOBUSTAVA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textVRSTAOBUSTAVE.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textMOOBUSTAVA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPOOBUSTAVA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textMZOBUSTAVA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPZOBUSTAVA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textVBDIOBUSTAVA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textZRNOBUSTAVA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPRIMATELJOBUSTAVA1.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPRIMATELJOBUSTAVA2.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPRIMATELJOBUSTAVA3.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textSIFRAOPISAPLACANJAOBUSTAVA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textOPISPLACANJAOBUSTAVA.KeyDown, AddressOf PretvoriEnterUTab
    End Sub

    ' Pregled obveznih polja
    Public Function ProvjeraObveznihPolja() As Boolean
        Dim msgString As String = ""
        Dim titleString As String

        If Me.textIDOBUSTAVA.Text.Trim = "" Then
            titleString = "Šifra obustave - obvezno za unos"
            erpGreska.SetError(Me.textIDOBUSTAVA, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textIDOBUSTAVA, "")
        End If
        If Me.textNAZIVOBUSTAVA.Text.Trim = "" Then
            titleString = "Naziv obustave - obvezno za unos"
            erpGreska.SetError(Me.textNAZIVOBUSTAVA, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textNAZIVOBUSTAVA, "")
        End If

        If msgString <> "" Then
            MessageBox.Show("Prije spremanja ispravite podatke prema sljedećim uputama:" & vbNewLine & _
            msgString, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        Return True
    End Function

    Private Sub PretvoriEnterUTab(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Public Sub LoadComponent()
        m_Mode = m_Controller.Mode
        m_KeysRow = m_Controller.KeysRow
        m_ForeignKeys = m_Controller.ForeignKeys
        ' ChangeBinding finds its binding manager through dsOBUSTAVADataSet1, so it runs while that field still
        ' refers to the dataset the designer bound the controls to.
        ChangeBinding()
        dsOBUSTAVADataSet1 = m_Controller.OBUSTAVADataSet

        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "OBUSTAVA", m_Mode, m_Controller.OBUSTAVADataSet, _
            m_Controller.OBUSTAVADataSet.Tables("OBUSTAVA").Columns, Me.Form_Fill_Panel.Controls, m_DataGrids, m_AutoNumber, 0)

        FormHelperClass.ChangeTablesDefaults(m_Controller.OBUSTAVADataSet.Tables("OBUSTAVA"))
        m_BaseMethods.FormLoadStyle()

        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() Then
            m_BaseMethods.DataGridKeys(m_Controller.OBUSTAVADataSet)
        End If

        If m_BaseMethods.IsInsert() Then
            m_BaseMethods.CreateNewRow(m_Controller.OBUSTAVADataSet, m_ForeignKeys)
            ' Copy mode starts the new record from the one named by KeysRow.
            If m_Controller.CopyRows Then
                CopyRowsFromKeys()
            Else
                ' The new code is the highest stored code plus one.
                FormHelperClass.SetValue(Me.textIDOBUSTAVA, CStr(DBFunkcije.MaxID("IDOBUSTAVA", "OBUSTAVA", "") + 1), GetType(Int32))
            End If
            m_BaseMethods.DataGridKeys(m_Controller.OBUSTAVADataSet)
        End If

        Me.textIDOBUSTAVA.Focus()
    End Sub

    Public Sub ChangeBinding()
        Dim oBindingManagerBase As BindingManagerBase = BindingContext.Item(dsOBUSTAVADataSet1, "OBUSTAVA")

        'called when data set source has changed as after copy rows - new data
        FormHelperClass.ChangeBinding(oBindingManagerBase, m_Controller.OBUSTAVADataSet)
        errorProvider1.DataSource = m_Controller.OBUSTAVADataSet

    End Sub

    Private Sub CopyRowsFromKeys()
        Dim copyDataSet As New OBUSTAVADataSet
        DataAdapterFactory.GetOBUSTAVADataAdapter.Fill(copyDataSet, CInt(m_Controller.KeysRow.Item("IDOBUSTAVA")))
        FormHelperClass.CopyRows(copyDataSet, m_Controller.OBUSTAVADataSet, "OBUSTAVA")
    End Sub

    Private Sub DeleteMethod()
        ' Every first-level row is marked deleted; the caller writes the change.
        For Each oRow As DataRow In m_Controller.OBUSTAVADataSet.Tables("OBUSTAVA").Rows
            oRow.Delete()
        Next
    End Sub

    Private Sub FirstLevelEndEdit()
        ' Each column binding is ended first, then the table binding, so pending edits reach the row.
        For Each columnName As String In New AttributeEnabledEnumeratorCollection(m_Controller.OBUSTAVADataSet.Tables("OBUSTAVA").Columns)
            Me.BindingContext(m_Controller.OBUSTAVADataSet, "OBUSTAVA." & columnName).EndCurrentEdit()
        Next
        Me.BindingContext(m_Controller.OBUSTAVADataSet, "OBUSTAVA").EndCurrentEdit()
    End Sub

    Public Function Confirm() As Boolean
        ' Moving focus off the active editor lets it validate and commit its value.
        Form_Fill_Panel.Focus()
        ' Delete skips the validator check, because the rows are only marked deleted.
        If m_BaseMethods.IsDelete Then
            DeleteMethod()
            Return True
        End If

        ' The panel takes no focus, so every editor is validated here and writes its value through
        ' its binding before the rows are ended.
        Me.ValidateChildren()
        If errorProviderValidator1.HasErrors Then
            Return False
        End If

        FirstLevelEndEdit()
        Return True
    End Function

    Public Sub ResumeBindingPostUpdate()
        ' After an insert is saved the control goes on in update mode with the saved row.
        If m_Controller.OBUSTAVADataSet.Tables("OBUSTAVA").Rows.Count > 0 AndAlso m_BaseMethods.IsInsert Then
            m_Mode = VallevanMode.Update
            m_BaseMethods.Mode = m_Mode
            m_KeysRow = m_Controller.OBUSTAVADataSet.Tables("OBUSTAVA").Rows(0)
            m_BaseMethods.FormLoadStyle()
            m_BaseMethods.SetDefaultValues(m_Controller.OBUSTAVADataSet)
        End If
    End Sub

    ''' <summary>
    ''' Runs only in insert mode, when the key is still being chosen.
    ''' </summary>
    Private Sub KeyValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDOBUSTAVA.Validated
        If m_BaseMethods.IsInsert Then
            m_BaseMethods.KeyValidatedBase(Me.OBUSTAVAController.OBUSTAVADataSet)
        End If
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetNullItem.Click
        m_BaseMethods.SetNullItemClickBase(Me.OBUSTAVAController.OBUSTAVADataSet, sender)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles contextMenu1.Popup
        m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.OBUSTAVAController.OBUSTAVADataSet)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles textIDOBUSTAVA.MouseEnter, textNAZIVOBUSTAVA.MouseEnter, textVRSTAOBUSTAVE.MouseEnter, textMOOBUSTAVA.MouseEnter, textPOOBUSTAVA.MouseEnter, textMZOBUSTAVA.MouseEnter, textPZOBUSTAVA.MouseEnter, textVBDIOBUSTAVA.MouseEnter, textZRNOBUSTAVA.MouseEnter, textPRIMATELJOBUSTAVA1.MouseEnter, textPRIMATELJOBUSTAVA2.MouseEnter, textPRIMATELJOBUSTAVA3.MouseEnter, textSIFRAOPISAPLACANJAOBUSTAVA.MouseEnter, textOPISPLACANJAOBUSTAVA.MouseEnter
        m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.OBUSTAVAController.OBUSTAVADataSet, sender)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDOBUSTAVA.Enter, textVRSTAOBUSTAVE.Enter
        ' select numeric field content
        CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor).SelectAll()
    End Sub

    Private Sub CallPromptVRSTAOBUSTAVE(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textVRSTAOBUSTAVE.EditorButtonClick
        Dim oRow As DataRow
        Dim row As DataRow = Me.OBUSTAVAController.OBUSTAVADataSet.Tables("OBUSTAVA").Rows(0)

        Me.OBUSTAVAController.SelectVRSTAOBUSTAVEVRSTAOBUSTAVE("", Nothing)

        ' A closed picker leaves KeysRow Nothing and the row unchanged.
        oRow = Me.OBUSTAVAController.KeysRow
        If Not oRow Is Nothing Then
            row.Item("VRSTAOBUSTAVE") = oRow.Item("VRSTAOBUSTAVE")
            row.Item("NAZIVVRSTAOBUSTAVE") = oRow.Item("NAZIVVRSTAOBUSTAVE")
            CType(Me.BindingContext(Me.OBUSTAVAController.OBUSTAVADataSet, "OBUSTAVA"), CurrencyManager).Refresh()
        End If
    End Sub

    Private Sub CheckForeignKeyValueExistanceVRSTAOBUSTAVE(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles textVRSTAOBUSTAVE.Validating
        ' A typed code shows its type's name, as a choice in the picker does; an unknown code shows none.
        If m_BaseMethods.IsDelete Then Exit Sub ' in a delete the row is gone, or marked deleted if the delete was refused
        Dim vrste As New VRSTAOBUSTAVEDataSet
        Dim nasao As Boolean = textVRSTAOBUSTAVE.Text.Trim <> "" AndAlso DataAdapterFactory.GetVRSTAOBUSTAVEDataAdapter.FillByVRSTAOBUSTAVE(vrste, CShort(textVRSTAOBUSTAVE.Value))
        Me.OBUSTAVAController.OBUSTAVADataSet.Tables("OBUSTAVA").Rows(0).Item("NAZIVVRSTAOBUSTAVE") = If(nasao, vrste.VRSTEOBUSTAVA.Rows(0)("NAZIVVRSTAOBUSTAVE"), "")
        textNAZIVVRSTAOBUSTAVE.DataBindings("Text").ReadValue()
    End Sub

End Class

End Namespace
