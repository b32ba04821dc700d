Imports ZalbeNex
Imports System.Windows.Forms

Public Class RSMAFormUserControl

    Private m_BaseMethods As GenericFormClass
    Private m_Controller As RSMAController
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
        m_Controller = New RSMAController
        m_Controller.Mode = VallevanMode.Insert
        ' erpGreska carries the required-field marks, apart from errorProvider1, which is bound to the dataset.
        erpGreska = New ErrorProvider
        erpGreska.ContainerControl = Me
    End Sub

    <System.ComponentModel.Browsable(False)> _
    Public Property RSMAController() As RSMAController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As RSMAController)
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

    Private Sub RSMAFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = " Obrazac R-Sm"
        errorProvider1.ContainerControl = Me

        m_FrameworkDescription = "Obrazac R-Sm"
        m_FirstLevelName = "RSMA"
        m_DataGrids.Add(grdLevelRSMA1)
        ' Enter moves focus on like Tab.
        AddHandler Me.textIDENTIFIKATOROBRASCA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textSIFRAOBRACUNARSM.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textIDRSVRSTEOBRACUNA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textIDRSVRSTEOBVEZNIKA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textMBOBVEZNIKA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textMBGOBVEZNIKA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textNAZIVOBVEZNIKA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textADRESA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textMJESECOBRACUNARSM.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textGODINAOBRACUNARSM.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textBROJOSIGURANIKA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textMJESECISPLATERSM.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textGODINAISPLATERSM.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textIZNOSOBRACUNANEPLACE.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textIZNOSOSNOVICEZADOPRINOSE.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textMIO1.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textMIO2.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textIZNOSISPLACENEPLACE.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.grdLevelRSMA1.KeyDown, AddressOf PretvoriEnterUTab
    End Sub

    ' Pregled obveznih polja
    Public Function ProvjeraObveznihPolja() As Boolean
        Dim msgString As String = ""
        Dim titleString As String

        If Me.textIDENTIFIKATOROBRASCA.Text.Trim = "" Then
            titleString = "Identifikator obrasca - obvezno za unos"
            erpGreska.SetError(Me.textIDENTIFIKATOROBRASCA, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textIDENTIFIKATOROBRASCA, "")
        End If
        If Me.textNAZIVOBVEZNIKA.Text.Trim = "" Then
            titleString = "Naziv obveznika - obvezno za unos"
            erpGreska.SetError(Me.textNAZIVOBVEZNIKA, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textNAZIVOBVEZNIKA, "")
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
        ' ChangeBinding finds its binding manager through dsRSMADataSet1, so it runs while that field still
        ' refers to the dataset the designer bound the controls to.
        ChangeBinding()
        dsRSMADataSet1 = m_Controller.RSMADataSet

        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "RSMA", m_Mode, m_Controller.RSMADataSet, _
            m_Controller.RSMADataSet.Tables("RSMA").Columns, Me.Form_Fill_Panel.Controls, m_DataGrids, m_AutoNumber, 0)

        FormHelperClass.ChangeTablesDefaults(m_Controller.RSMADataSet.Tables("RSMA"))
        m_BaseMethods.FormLoadStyle()

        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() Then
            m_BaseMethods.DataGridKeys(m_Controller.RSMADataSet)
        End If

        If m_BaseMethods.IsInsert() Then
            m_BaseMethods.CreateNewRow(m_Controller.RSMADataSet, m_ForeignKeys)
            ' Copy mode starts the new record from the one named by KeysRow.
            If m_Controller.CopyRows Then
                CopyRowsFromKeys()
            End If
            m_BaseMethods.DataGridKeys(m_Controller.RSMADataSet)
        End If

        Me.textIDENTIFIKATOROBRASCA.Focus()
    End Sub

    Public Sub ChangeBinding()
        Dim oBindingManagerBase As BindingManagerBase = BindingContext.Item(dsRSMADataSet1, "RSMA")

        'called when data set source has changed as after copy rows - new data
        FormHelperClass.ChangeBinding(oBindingManagerBase, m_Controller.RSMADataSet)
        errorProvider1.DataSource = m_Controller.RSMADataSet
        Me.grdLevelRSMA1.DataSource = m_Controller.RSMADataSet
    End Sub

    Private Sub CopyRowsFromKeys()
        Dim copyDataSet As New RSMADataSet
        DataAdapterFactory.GetRSMADataAdapter.Fill(copyDataSet, CStr(m_Controller.KeysRow.Item("IDENTIFIKATOROBRASCA")))
        FormHelperClass.CopyRows(copyDataSet, m_Controller.RSMADataSet, "RSMA")
    End Sub

    Private Sub DeleteMethod()
        ' Every first-level row is marked deleted; the caller writes the change.
        For Each oRow As DataRow In m_Controller.RSMADataSet.Tables("RSMA").Rows
            oRow.Delete()
        Next
    End Sub

    Private Sub FirstLevelEndEdit()
        ' Each column binding is ended first, then the table binding, so pending edits reach the row.
        For Each columnName As String In New AttributeEnabledEnumeratorCollection(m_Controller.RSMADataSet.Tables("RSMA").Columns)
            Me.BindingContext(m_Controller.RSMADataSet, "RSMA." & columnName).EndCurrentEdit()
        Next
        Me.BindingContext(m_Controller.RSMADataSet, "RSMA").EndCurrentEdit()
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
        If m_Controller.RSMADataSet.Tables("RSMA").Rows.Count > 0 AndAlso m_BaseMethods.IsInsert Then
            m_Mode = VallevanMode.Update
            m_BaseMethods.Mode = m_Mode
            m_KeysRow = m_Controller.RSMADataSet.Tables("RSMA").Rows(0)
            m_BaseMethods.FormLoadStyle()
            m_BaseMethods.SetDefaultValues(m_Controller.RSMADataSet)
        End If
    End Sub

    ''' <summary>
    ''' Runs only in insert mode, when the key is still being chosen.
    ''' </summary>
    Private Sub KeyValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDENTIFIKATOROBRASCA.Validated
        If m_BaseMethods.IsInsert Then
            m_BaseMethods.KeyValidatedBase(Me.RSMAController.RSMADataSet)
        End If
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetNullItem.Click
        m_BaseMethods.SetNullItemClickBase(Me.RSMAController.RSMADataSet, sender)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles contextMenu1.Popup
        m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.RSMAController.RSMADataSet)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles textIDENTIFIKATOROBRASCA.MouseEnter, textSIFRAOBRACUNARSM.MouseEnter, textIDRSVRSTEOBRACUNA.MouseEnter, textIDRSVRSTEOBVEZNIKA.MouseEnter, textMBOBVEZNIKA.MouseEnter, textMBGOBVEZNIKA.MouseEnter, textNAZIVOBVEZNIKA.MouseEnter, textADRESA.MouseEnter, textMJESECOBRACUNARSM.MouseEnter, textGODINAOBRACUNARSM.MouseEnter, textBROJOSIGURANIKA.MouseEnter, textMJESECISPLATERSM.MouseEnter, textGODINAISPLATERSM.MouseEnter, textIZNOSOBRACUNANEPLACE.MouseEnter, textIZNOSOSNOVICEZADOPRINOSE.MouseEnter, textMIO1.MouseEnter, textMIO2.MouseEnter, textIZNOSISPLACENEPLACE.MouseEnter
        m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.RSMAController.RSMADataSet, sender)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIZNOSOBRACUNANEPLACE.Enter, textIZNOSOSNOVICEZADOPRINOSE.Enter, textMIO1.Enter, textMIO2.Enter, textIZNOSISPLACENEPLACE.Enter
        ' select numeric field content
        CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor).SelectAll()
    End Sub

    Private Sub CallPromptIDRSVRSTEOBRACUNA(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDRSVRSTEOBRACUNA.EditorButtonClick
        Dim oRow As DataRow
        Dim row As DataRow = Me.RSMAController.RSMADataSet.Tables("RSMA").Rows(0)

        Me.RSMAController.SelectRSVRSTEOBRACUNAIDRSVRSTEOBRACUNA("", Nothing)

        ' A closed picker leaves KeysRow Nothing and the row unchanged.
        oRow = Me.RSMAController.KeysRow
        If Not oRow Is Nothing Then
            row.Item("IDRSVRSTEOBRACUNA") = oRow.Item("IDRSVRSTEOBRACUNA")
            row.Item("NAZIVRSVRSTEOBRACUNA") = oRow.Item("NAZIVRSVRSTEOBRACUNA")
            CType(Me.BindingContext(Me.RSMAController.RSMADataSet, "RSMA"), CurrencyManager).Refresh()
        End If
    End Sub

    Private Sub CallPromptIDRSVRSTEOBVEZNIKA(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDRSVRSTEOBVEZNIKA.EditorButtonClick
        Dim oRow As DataRow
        Dim row As DataRow = Me.RSMAController.RSMADataSet.Tables("RSMA").Rows(0)

        Me.RSMAController.SelectRSVRSTEOBVEZNIKAIDRSVRSTEOBVEZNIKA("", Nothing)

        ' A closed picker leaves KeysRow Nothing and the row unchanged.
        oRow = Me.RSMAController.KeysRow
        If Not oRow Is Nothing Then
            row.Item("IDRSVRSTEOBVEZNIKA") = oRow.Item("IDRSVRSTEOBVEZNIKA")
            row.Item("NAZIVRSVRSTEOBVEZNIKA") = oRow.Item("NAZIVRSVRSTEOBVEZNIKA")
            CType(Me.BindingContext(Me.RSMAController.RSMADataSet, "RSMA"), CurrencyManager).Refresh()
        End If
    End Sub

    Private Sub DataGridEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdLevelRSMA1.Enter
        ' on datagrid enter position list
        m_BaseMethods.DataGridEnterBase(Me.RSMAController.RSMADataSet)
    End Sub

    Private Sub CellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdLevelRSMA1.AfterCellActivate
        ' for not lost primary keys while edit cell
        m_BaseMethods.CellChangedBase(Me.RSMAController.RSMADataSet, sender)
    End Sub

End Class
