Imports ZalbeNex
Imports System.Windows.Forms
Imports VGHelper

Public Class OLAKSICEFormUserControl

    Private m_BaseMethods As GenericFormClass
    Private m_Controller As OLAKSICEController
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
        m_Controller = New OLAKSICEController
        m_Controller.Mode = VallevanMode.Insert
        ' erpGreska carries the required-field marks, apart from errorProvider1, which is bound to the dataset.
        erpGreska = New ErrorProvider
        erpGreska.ContainerControl = Me
    End Sub

    <System.ComponentModel.Browsable(False)> _
    Public Property OLAKSICEController() As OLAKSICEController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As OLAKSICEController)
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

    Private Sub OLAKSICEFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = " Olakšice"
        errorProvider1.ContainerControl = Me

        m_FrameworkDescription = "Olakšice"
        m_FirstLevelName = "OLAKSICE"

        ' Enter moves focus on like Tab.
        AddHandler Me.textIDOLAKSICE.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textNAZIVOLAKSICE.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textIDGRUPEOLAKSICA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textIDTIPOLAKSICE.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textIZNOSOLAKSICE.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textMOOLAKSICA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPOOLAKSICA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textMZOLAKSICA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPZOLAKSICA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textVBDIOLAKSICA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textRZRNOLAKSICA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPRIMATELJOLAKSICA1.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPRIMATELJOLAKSICA2.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPRIMATELJOLAKSICA3.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textSIFRAOPISAPLACANJAOLAKSICA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textOPISPLACANJAOLAKSICA.KeyDown, AddressOf PretvoriEnterUTab
    End Sub

    ' Pregled obveznih polja
    Public Function ProvjeraObveznihPolja() As Boolean
        Dim msgString As String = ""
        Dim titleString As String

        If Me.textIDOLAKSICE.Text.Trim = "" Then
            titleString = "Šifra olakšice - obvezno za unos"
            erpGreska.SetError(Me.textIDOLAKSICE, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textIDOLAKSICE, "")
        End If
        If Me.textNAZIVOLAKSICE.Text.Trim = "" Then
            titleString = "Naziv olakšice - obvezno za unos"
            erpGreska.SetError(Me.textNAZIVOLAKSICE, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textNAZIVOLAKSICE, "")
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
        ' ChangeBinding finds its binding manager through dsOLAKSICEDataSet1, so it runs while that field still
        ' refers to the dataset the designer bound the controls to.
        ChangeBinding()
        dsOLAKSICEDataSet1 = m_Controller.OLAKSICEDataSet

        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "OLAKSICE", m_Mode, m_Controller.OLAKSICEDataSet, _
            m_Controller.OLAKSICEDataSet.Tables("OLAKSICE").Columns, Me.Form_Fill_Panel.Controls, m_DataGrids, m_AutoNumber, 0)

        FormHelperClass.ChangeTablesDefaults(m_Controller.OLAKSICEDataSet.Tables("OLAKSICE"))
        m_BaseMethods.FormLoadStyle()

        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() Then
            m_BaseMethods.DataGridKeys(m_Controller.OLAKSICEDataSet)
        End If

        If m_BaseMethods.IsInsert() Then
            m_BaseMethods.CreateNewRow(m_Controller.OLAKSICEDataSet, m_ForeignKeys)
            ' Copy mode starts the new record from the one named by KeysRow.
            If m_Controller.CopyRows Then
                CopyRowsFromKeys()
            Else
                ' The new code is the highest stored code plus one.
                FormHelperClass.SetValue(Me.textIDOLAKSICE, CStr(DBFunkcije.MaxID("IDOLAKSICE", "OLAKSICE", "") + 1), GetType(Int32))
            End If
            m_BaseMethods.DataGridKeys(m_Controller.OLAKSICEDataSet)
        End If

        Me.textIDOLAKSICE.Focus()
    End Sub

    Public Sub ChangeBinding()
        Dim oBindingManagerBase As BindingManagerBase = BindingContext.Item(dsOLAKSICEDataSet1, "OLAKSICE")

        'called when data set source has changed as after copy rows - new data
        FormHelperClass.ChangeBinding(oBindingManagerBase, m_Controller.OLAKSICEDataSet)
        errorProvider1.DataSource = m_Controller.OLAKSICEDataSet

    End Sub

    Private Sub CopyRowsFromKeys()
        Dim copyDataSet As New OLAKSICEDataSet
        DataAdapterFactory.GetOLAKSICEDataAdapter.Fill(copyDataSet, CInt(m_Controller.KeysRow.Item("IDOLAKSICE")))
        FormHelperClass.CopyRows(copyDataSet, m_Controller.OLAKSICEDataSet, "OLAKSICE")
    End Sub

    Private Sub DeleteMethod()
        ' Every first-level row is marked deleted; the caller writes the change.
        For Each oRow As DataRow In m_Controller.OLAKSICEDataSet.Tables("OLAKSICE").Rows
            oRow.Delete()
        Next
    End Sub

    Private Sub FirstLevelEndEdit()
        ' Each column binding is ended first, then the table binding, so pending edits reach the row.
        For Each columnName As String In New AttributeEnabledEnumeratorCollection(m_Controller.OLAKSICEDataSet.Tables("OLAKSICE").Columns)
            Me.BindingContext(m_Controller.OLAKSICEDataSet, "OLAKSICE." & columnName).EndCurrentEdit()
        Next
        Me.BindingContext(m_Controller.OLAKSICEDataSet, "OLAKSICE").EndCurrentEdit()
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
        If m_Controller.OLAKSICEDataSet.Tables("OLAKSICE").Rows.Count > 0 AndAlso m_BaseMethods.IsInsert Then
            m_Mode = VallevanMode.Update
            m_BaseMethods.Mode = m_Mode
            m_KeysRow = m_Controller.OLAKSICEDataSet.Tables("OLAKSICE").Rows(0)
            m_BaseMethods.FormLoadStyle()
            m_BaseMethods.SetDefaultValues(m_Controller.OLAKSICEDataSet)
        End If
    End Sub

    ''' <summary>
    ''' Runs only in insert mode, when the key is still being chosen.
    ''' </summary>
    Private Sub KeyValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDOLAKSICE.Validated
        If m_BaseMethods.IsInsert Then
            m_BaseMethods.KeyValidatedBase(Me.OLAKSICEController.OLAKSICEDataSet)
        End If
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetNullItem.Click
        m_BaseMethods.SetNullItemClickBase(Me.OLAKSICEController.OLAKSICEDataSet, sender)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles contextMenu1.Popup
        m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.OLAKSICEController.OLAKSICEDataSet)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles textIDOLAKSICE.MouseEnter, textNAZIVOLAKSICE.MouseEnter, textIDGRUPEOLAKSICA.MouseEnter, textIDTIPOLAKSICE.MouseEnter, textIZNOSOLAKSICE.MouseEnter, textMOOLAKSICA.MouseEnter, textPOOLAKSICA.MouseEnter, textMZOLAKSICA.MouseEnter, textPZOLAKSICA.MouseEnter, textVBDIOLAKSICA.MouseEnter, textRZRNOLAKSICA.MouseEnter, textPRIMATELJOLAKSICA1.MouseEnter, textPRIMATELJOLAKSICA2.MouseEnter, textPRIMATELJOLAKSICA3.MouseEnter, textSIFRAOPISAPLACANJAOLAKSICA.MouseEnter, textOPISPLACANJAOLAKSICA.MouseEnter
        m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.OLAKSICEController.OLAKSICEDataSet, sender)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDOLAKSICE.Enter, textIDGRUPEOLAKSICA.Enter, textIDTIPOLAKSICE.Enter, textIZNOSOLAKSICE.Enter
        ' select numeric field content
        CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor).SelectAll()
    End Sub

    Private Sub CallPromptIDGRUPEOLAKSICA(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDGRUPEOLAKSICA.EditorButtonClick
        Dim oRow As DataRow
        Dim row As DataRow = Me.OLAKSICEController.OLAKSICEDataSet.Tables("OLAKSICE").Rows(0)

        Me.OLAKSICEController.SelectGRUPEOLAKSICAIDGRUPEOLAKSICA("", Nothing)

        ' A closed picker leaves KeysRow Nothing and the row unchanged.
        oRow = Me.OLAKSICEController.KeysRow
        If Not oRow Is Nothing Then
            row.Item("IDGRUPEOLAKSICA") = oRow.Item("IDGRUPEOLAKSICA")
            row.Item("NAZIVGRUPEOLAKSICA") = oRow.Item("NAZIVGRUPEOLAKSICA")
            row.Item("MAXIMALNIIZNOSGRUPE") = oRow.Item("MAXIMALNIIZNOSGRUPE")
            CType(Me.BindingContext(Me.OLAKSICEController.OLAKSICEDataSet, "OLAKSICE"), CurrencyManager).Refresh()
        End If
    End Sub

    Private Sub CallPromptIDTIPOLAKSICE(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDTIPOLAKSICE.EditorButtonClick
        Dim oRow As DataRow
        Dim row As DataRow = Me.OLAKSICEController.OLAKSICEDataSet.Tables("OLAKSICE").Rows(0)

        Me.OLAKSICEController.SelectTIPOLAKSICEIDTIPOLAKSICE("", Nothing)

        ' A closed picker leaves KeysRow Nothing and the row unchanged.
        oRow = Me.OLAKSICEController.KeysRow
        If Not oRow Is Nothing Then
            row.Item("IDTIPOLAKSICE") = oRow.Item("IDTIPOLAKSICE")
            row.Item("NAZIVTIPOLAKSICE") = oRow.Item("NAZIVTIPOLAKSICE")
            CType(Me.BindingContext(Me.OLAKSICEController.OLAKSICEDataSet, "OLAKSICE"), CurrencyManager).Refresh()
        End If
    End Sub

    Private Sub CheckForeignKeyValueExistanceGRUPEOLAKSICA(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles textIDGRUPEOLAKSICA.Validating
        ' A typed code shows its group's name, as a choice in the picker does; an unknown code shows none.
        If m_BaseMethods.IsDelete Then Exit Sub ' in a delete the row is gone, or marked deleted if the delete was refused
        Dim grupe As New GRUPEOLAKSICADataSet
        Dim nasao As Boolean = textIDGRUPEOLAKSICA.Text.Trim <> "" AndAlso DataAdapterFactory.GetGRUPEOLAKSICADataAdapter.FillByIDGRUPEOLAKSICA(grupe, CInt(textIDGRUPEOLAKSICA.Value))
        Me.OLAKSICEController.OLAKSICEDataSet.Tables("OLAKSICE").Rows(0).Item("NAZIVGRUPEOLAKSICA") = If(nasao, grupe.GRUPEOLAKSICA.Rows(0)("NAZIVGRUPEOLAKSICA"), "")
        textNAZIVGRUPEOLAKSICA.DataBindings("Text").ReadValue()
    End Sub

    Private Sub CheckForeignKeyValueExistanceTIPOLAKSICE(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles textIDTIPOLAKSICE.Validating
        ' A typed code shows its type's name, as a choice in the picker does; an unknown code shows none.
        If m_BaseMethods.IsDelete Then Exit Sub ' in a delete the row is gone, or marked deleted if the delete was refused
        Dim tipovi As New TIPOLAKSICEDataSet
        Dim nasao As Boolean = textIDTIPOLAKSICE.Text.Trim <> "" AndAlso DataAdapterFactory.GetTIPOLAKSICEDataAdapter.FillByIDTIPOLAKSICE(tipovi, CInt(textIDTIPOLAKSICE.Value))
        Me.OLAKSICEController.OLAKSICEDataSet.Tables("OLAKSICE").Rows(0).Item("NAZIVTIPOLAKSICE") = If(nasao, tipovi.TIPOLAKSICE.Rows(0)("NAZIVTIPOLAKSICE"), "")
        textNAZIVTIPOLAKSICE.DataBindings("Text").ReadValue()
    End Sub

End Class
