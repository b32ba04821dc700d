' Edits the fields of one VIRMANI row bound to the controller's dataset. The owning form sets
' VIRMANIController and calls LoadComponent, which rebinds the controls, builds a GenericFormClass
' helper for the current mode and, in Insert mode, creates the new row, optionally copied from the
' row named by KeysRow. Confirm runs before the controller saves: in Delete mode it marks the rows
' deleted, otherwise it validates the editors and ends pending edits. ResumeBindingPostUpdate
' moves the control to Update mode after an insert is saved while the form stays open. Most UI
' events delegate to the helper, so they depend on LoadComponent having run.
Imports ZalbeNex
Imports System.Windows.Forms

Public Class VIRMANIFormUserControl

    ''' <summary>
    ''' Rebuilt by each LoadComponent call; Confirm, ResumeBindingPostUpdate and the menu and mouse
    ''' handlers call into it, so they require LoadComponent to have run first.
    ''' </summary>
    Private m_BaseMethods As GenericFormClass
    Private m_Controller As VIRMANIController
    ''' <summary>
    ''' Set in Load and passed to GenericFormClass together with m_FirstLevelName.
    ''' </summary>
    Private m_FrameworkDescription As String
    ''' <summary>
    ''' m_KeysRow, m_ForeignKeys and m_Mode are copied from the controller in LoadComponent, so
    ''' later changes on the controller are not seen here until the next LoadComponent.
    ''' </summary>
    Private m_KeysRow As DataRow
    Private m_ForeignKeys As DataRow
    Private m_Mode As VallevanMode
    ''' <summary>
    ''' Handed to GenericFormClass as the grid list; this class itself never adds to it.
    ''' </summary>
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String
    Friend WithEvents erpGreska As System.Windows.Forms.ErrorProvider
    Private m_AutoNumber As Boolean = True

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The owning form replaces this controller before it calls LoadComponent.
        m_Controller = New VIRMANIController
        m_Controller.Mode = VallevanMode.Insert
        ' erpGreska carries the required-field marks, apart from errorProvider1, which is bound to the dataset.
        erpGreska = New ErrorProvider
        erpGreska.ContainerControl = Me
    End Sub

    <System.ComponentModel.Browsable(False)> _
    Public Property VIRMANIController() As VIRMANIController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As VIRMANIController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' A value set here is overwritten with the controller's KeysRow on the next LoadComponent.
    ''' </summary>
    Public Property KeysRow() As DataRow
        Get
            Return m_KeysRow
        End Get
        Set(ByVal Value As DataRow)
            m_KeysRow = Value
        End Set
    End Property

    Private Sub VIRMANIFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = " Virmani"
        ' errorProvider1 reports on this control's children; ChangeBinding points its DataSource
        ' at the controller's dataset.
        errorProvider1.ContainerControl = Me

        m_FrameworkDescription = "Virmani"
        m_FirstLevelName = "VIRMANI"

        ' Enter moves focus on like Tab.
        AddHandler Me.textSIFRAOBRACUNAVIRMAN.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPLA1.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPLA2.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPLA3.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textBROJRACUNAPLA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textMODELZADUZENJA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPOZIVZADUZENJA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPRI1.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPRI2.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPRI3.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textBROJRACUNAPRI.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textMODELODOBRENJA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textPOZIVODOBRENJA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textSIFRAOPISAPLACANJAVIRMAN.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textOPISPLACANJAVIRMAN.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.datePickerDATUMVALUTE.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.datePickerDATUMPODNOSENJA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textIZVORDOKUMENTA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.checkOZNACEN.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textIZNOS.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textNAMJENA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textHUB3_SIFRANAMJENE.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.checkHUB3_HITNO.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textSIFRAVRSTEOSOBNOGPRIMANJA.KeyDown, AddressOf PretvoriEnterUTab
    End Sub

    ' Pregled obveznih polja
    Public Function ProvjeraObveznihPolja() As Boolean
        Dim msgString As String = ""
        Dim titleString As String



        ' Text in msgString blocks the save: the form's Confirm and ConfirmAndNew return without
        ' reaching ConfirmForm when this returns False.
        If msgString <> "" Then
            MessageBox.Show("Prije spremanja ispravite podatke prema sljedećim uputama:" & vbNewLine & _
            msgString, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        Return True
    End Function

    Private Sub PretvoriEnterUTab(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' The Tab goes to the focused control, so focus moves on in tab order; other keys pass
            ' through unchanged.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Public Sub LoadComponent()
        ' State is read from the controller on each call, so after ConfirmAndNew swaps in a new
        ' controller, the mode and keys follow it.
        m_Mode = m_Controller.Mode
        m_KeysRow = m_Controller.KeysRow
        m_ForeignKeys = m_Controller.ForeignKeys
        ' ChangeBinding finds its binding manager through dsVIRMANIDataSet1, so it runs while that field still
        ' refers to the dataset the designer bound the controls to.
        ChangeBinding()
        ' From here on, the field refers to the controller's dataset, so the next LoadComponent
        ' looks up the binding manager for this dataset.
        dsVIRMANIDataSet1 = m_Controller.VIRMANIDataSet

        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "VIRMANI", m_Mode, m_Controller.VIRMANIDataSet, _
            m_Controller.VIRMANIDataSet.Tables("VIRMANI").Columns, Me.Form_Fill_Panel.Controls, m_DataGrids, m_AutoNumber, 0)

        ' Runs before CreateNewRow, so any column defaults it sets apply to a newly created row.
        FormHelperClass.ChangeTablesDefaults(m_Controller.VIRMANIDataSet.Tables("VIRMANI"))
        m_BaseMethods.FormLoadStyle()

        ' Update and Delete work on rows already loaded by the form's Fill. Insert calls
        ' DataGridKeys only after its new row exists.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() Then
            m_BaseMethods.DataGridKeys(m_Controller.VIRMANIDataSet)
        End If

        If m_BaseMethods.IsInsert() Then
            m_BaseMethods.CreateNewRow(m_Controller.VIRMANIDataSet, m_ForeignKeys)
            ' Copy mode starts the new record from the one named by KeysRow.
            If m_Controller.CopyRows Then
                CopyRowsFromKeys()
            End If
            m_BaseMethods.DataGridKeys(m_Controller.VIRMANIDataSet)
        End If

        ' Focus goes to the first field after every load, including the reload done by
        ' ConfirmAndNew.
        Me.textSIFRAOBRACUNAVIRMAN.Focus()
    End Sub

    Public Sub ChangeBinding()
        ' The manager is looked up by the dataset and the table name "VIRMANI", the data member
        ' the controls are bound to.
        Dim oBindingManagerBase As BindingManagerBase = BindingContext.Item(dsVIRMANIDataSet1, "VIRMANI")

        'called when data set source has changed as after copy rows - new data
        FormHelperClass.ChangeBinding(oBindingManagerBase, m_Controller.VIRMANIDataSet)
        errorProvider1.DataSource = m_Controller.VIRMANIDataSet

    End Sub

    Private Sub CopyRowsFromKeys()
        Dim copyDataSet As New VIRMANIDataSet
        ' KeysRow must hold an IDVIRMAN value that converts to Integer. The source record is read
        ' into a separate dataset so that only its rows are copied.
        DataAdapterFactory.GetVIRMANIDataAdapter.Fill(copyDataSet, CInt(m_Controller.KeysRow.Item("IDVIRMAN")))
        ' The target is the controller's VIRMANI table, which already holds the row made by
        ' CreateNewRow.
        FormHelperClass.CopyRows(copyDataSet, m_Controller.VIRMANIDataSet, "VIRMANI")
    End Sub

    Private Sub DeleteMethod()
        ' Every first-level row is marked deleted; the caller writes the change.
        For Each oRow As DataRow In m_Controller.VIRMANIDataSet.Tables("VIRMANI").Rows
            ' The rows stay in the table in the Deleted state until the controller's Update writes
            ' them.
            oRow.Delete()
        Next
    End Sub

    Private Sub FirstLevelEndEdit()
        ' Each column binding is ended first, then the table binding, so pending edits reach the row.
        For Each columnName As String In New AttributeEnabledEnumeratorCollection(m_Controller.VIRMANIDataSet.Tables("VIRMANI").Columns)
            Me.BindingContext(m_Controller.VIRMANIDataSet, "VIRMANI." & columnName).EndCurrentEdit()
        Next
        ' Ending the table-level edit after the column bindings commits the current row as a
        ' whole.
        Me.BindingContext(m_Controller.VIRMANIDataSet, "VIRMANI").EndCurrentEdit()
    End Sub

    Public Function Confirm() As Boolean
        ' Moving focus off the active editor lets it validate and commit its value.
        Form_Fill_Panel.Focus()
        ' Delete mode skips validation and returns True, so ConfirmForm goes on to call the
        ' controller's Update.
        If m_BaseMethods.IsDelete Then
            DeleteMethod()
            Return True
        End If

        ' The panel takes no focus, so every editor is validated here and writes its value through
        ' its binding before the rows are ended.
        Me.ValidateChildren()
        ' Any error from the validation just run leaves the edits pending, and ConfirmForm then
        ' skips Update.
        If errorProviderValidator1.HasErrors Then
            Return False
        End If

        ' Edits are ended only after a clean validation, so the controller's Update sees committed
        ' row values.
        FirstLevelEndEdit()
        Return True
    End Function

    Public Sub ResumeBindingPostUpdate()
        ' After an insert is saved the control goes on in update mode with the saved row.
        If m_Controller.VIRMANIDataSet.Tables("VIRMANI").Rows.Count > 0 AndAlso m_BaseMethods.IsInsert Then
            m_Mode = VallevanMode.Update
            m_BaseMethods.Mode = m_Mode
            m_KeysRow = m_Controller.VIRMANIDataSet.Tables("VIRMANI").Rows(0)
            ' FormLoadStyle runs again so the controls reflect Update mode, and SetDefaultValues
            ' is then applied to the saved dataset.
            m_BaseMethods.FormLoadStyle()
            m_BaseMethods.SetDefaultValues(m_Controller.VIRMANIDataSet)
        End If
    End Sub

    ''' <summary>
    ''' These handlers read the controller's dataset at event time, so they follow a controller
    ''' swapped in by ConfirmAndNew.
    ''' </summary>
    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetNullItem.Click
        m_BaseMethods.SetNullItemClickBase(Me.VIRMANIController.VIRMANIDataSet, sender)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles contextMenu1.Popup
        m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.VIRMANIController.VIRMANIDataSet)
    End Sub

    ''' <summary>
    ''' Every bound editor shares this one handler; the sender tells GenericFormClass which control
    ''' to show the tooltip for.
    ''' </summary>
    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles textSIFRAOBRACUNAVIRMAN.MouseEnter, textPLA1.MouseEnter, textPLA2.MouseEnter, textPLA3.MouseEnter, textBROJRACUNAPLA.MouseEnter, textMODELZADUZENJA.MouseEnter, textPOZIVZADUZENJA.MouseEnter, textPRI1.MouseEnter, textPRI2.MouseEnter, textPRI3.MouseEnter, textBROJRACUNAPRI.MouseEnter, textMODELODOBRENJA.MouseEnter, textPOZIVODOBRENJA.MouseEnter, textSIFRAOPISAPLACANJAVIRMAN.MouseEnter, textOPISPLACANJAVIRMAN.MouseEnter, datePickerDATUMVALUTE.MouseEnter, datePickerDATUMPODNOSENJA.MouseEnter, textIZVORDOKUMENTA.MouseEnter, checkOZNACEN.MouseEnter, textIZNOS.MouseEnter, textNAMJENA.MouseEnter, textHUB3_SIFRANAMJENE.MouseEnter, checkHUB3_HITNO.MouseEnter, textSIFRAVRSTEOSOBNOGPRIMANJA.MouseEnter
        m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.VIRMANIController.VIRMANIDataSet, sender)
    End Sub

    ''' <summary>
    ''' Selecting the whole content on entry means typing replaces the amount. The cast holds
    ''' because only textIZNOS is wired to this handler.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIZNOS.Enter
        ' select numeric field content
        CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor).SelectAll()
    End Sub

End Class
