Imports ZalbeNex
Imports System.Windows.Forms
Imports VGHelper

Public Class TIPOLAKSICEFormUserControl

    Private m_BaseMethods As GenericFormClass
    Private m_Controller As TIPOLAKSICEController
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
        m_Controller = New TIPOLAKSICEController
        m_Controller.Mode = VallevanMode.Insert
        ' erpGreska carries the required-field marks, apart from errorProvider1, which is bound to the dataset.
        erpGreska = New ErrorProvider
        erpGreska.ContainerControl = Me
    End Sub

    <System.ComponentModel.Browsable(False)> _
    Public Property TIPOLAKSICEController() As TIPOLAKSICEController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As TIPOLAKSICEController)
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

    Private Sub TIPOLAKSICEFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = " Tipovi olakšica"
        errorProvider1.ContainerControl = Me

        m_FrameworkDescription = "Tipovi olakšica"
        m_FirstLevelName = "TIPOLAKSICE"

        ' Enter moves focus on like Tab.
        AddHandler Me.textIDTIPOLAKSICE.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textNAZIVTIPOLAKSICE.KeyDown, AddressOf PretvoriEnterUTab
    End Sub

    ' Pregled obveznih polja
    Public Function ProvjeraObveznihPolja() As Boolean
        Dim msgString As String = ""
        Dim titleString As String

        If Me.textIDTIPOLAKSICE.Text.Trim = "" Then
            titleString = "Šifra tipa olakšice - obvezno za unos"
            erpGreska.SetError(Me.textIDTIPOLAKSICE, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textIDTIPOLAKSICE, "")
        End If
        If Me.textNAZIVTIPOLAKSICE.Text.Trim = "" Then
            titleString = "Naziv tipa olakšice - obvezno za unos"
            erpGreska.SetError(Me.textNAZIVTIPOLAKSICE, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textNAZIVTIPOLAKSICE, "")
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
        ' ChangeBinding finds its binding manager through dsTIPOLAKSICEDataSet1, so it runs while that field still
        ' refers to the dataset the designer bound the controls to.
        ChangeBinding()
        dsTIPOLAKSICEDataSet1 = m_Controller.TIPOLAKSICEDataSet

        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "TIPOLAKSICE", m_Mode, m_Controller.TIPOLAKSICEDataSet, _
            m_Controller.TIPOLAKSICEDataSet.Tables("TIPOLAKSICE").Columns, Me.Form_Fill_Panel.Controls, m_DataGrids, m_AutoNumber, 0)

        FormHelperClass.ChangeTablesDefaults(m_Controller.TIPOLAKSICEDataSet.Tables("TIPOLAKSICE"))
        m_BaseMethods.FormLoadStyle()

        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() Then
            m_BaseMethods.DataGridKeys(m_Controller.TIPOLAKSICEDataSet)
        End If

        If m_BaseMethods.IsInsert() Then
            m_BaseMethods.CreateNewRow(m_Controller.TIPOLAKSICEDataSet, m_ForeignKeys)
            ' Copy mode starts the new record from the one named by KeysRow.
            If m_Controller.CopyRows Then
                CopyRowsFromKeys()
            Else
                ' The new code is the highest stored code plus one.
                FormHelperClass.SetValue(Me.textIDTIPOLAKSICE, CStr(DBFunkcije.MaxID("IDTIPOLAKSICE", "TIPOLAKSICE", "") + 1), GetType(Int32))
            End If
            m_BaseMethods.DataGridKeys(m_Controller.TIPOLAKSICEDataSet)
        End If

        Me.textIDTIPOLAKSICE.Focus()
    End Sub

    Public Sub ChangeBinding()
        Dim oBindingManagerBase As BindingManagerBase = BindingContext.Item(dsTIPOLAKSICEDataSet1, "TIPOLAKSICE")

        'called when data set source has changed as after copy rows - new data
        FormHelperClass.ChangeBinding(oBindingManagerBase, m_Controller.TIPOLAKSICEDataSet)
        errorProvider1.DataSource = m_Controller.TIPOLAKSICEDataSet

    End Sub

    Private Sub CopyRowsFromKeys()
        Dim copyDataSet As New TIPOLAKSICEDataSet
        DataAdapterFactory.GetTIPOLAKSICEDataAdapter.Fill(copyDataSet, CInt(m_Controller.KeysRow.Item("IDTIPOLAKSICE")))
        FormHelperClass.CopyRows(copyDataSet, m_Controller.TIPOLAKSICEDataSet, "TIPOLAKSICE")
    End Sub

    Private Sub DeleteMethod()
        ' Every first-level row is marked deleted; the caller writes the change.
        For Each oRow As DataRow In m_Controller.TIPOLAKSICEDataSet.Tables("TIPOLAKSICE").Rows
            oRow.Delete()
        Next
    End Sub

    Private Sub FirstLevelEndEdit()
        ' Each column binding is ended first, then the table binding, so pending edits reach the row.
        For Each columnName As String In New AttributeEnabledEnumeratorCollection(m_Controller.TIPOLAKSICEDataSet.Tables("TIPOLAKSICE").Columns)
            Me.BindingContext(m_Controller.TIPOLAKSICEDataSet, "TIPOLAKSICE." & columnName).EndCurrentEdit()
        Next
        Me.BindingContext(m_Controller.TIPOLAKSICEDataSet, "TIPOLAKSICE").EndCurrentEdit()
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
        If m_Controller.TIPOLAKSICEDataSet.Tables("TIPOLAKSICE").Rows.Count > 0 AndAlso m_BaseMethods.IsInsert Then
            m_Mode = VallevanMode.Update
            m_BaseMethods.Mode = m_Mode
            m_KeysRow = m_Controller.TIPOLAKSICEDataSet.Tables("TIPOLAKSICE").Rows(0)
            m_BaseMethods.FormLoadStyle()
            m_BaseMethods.SetDefaultValues(m_Controller.TIPOLAKSICEDataSet)
        End If
    End Sub

    ''' <summary>
    ''' Runs only in insert mode, when the key is still being chosen.
    ''' </summary>
    Private Sub KeyValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDTIPOLAKSICE.Validated
        If m_BaseMethods.IsInsert Then
            m_BaseMethods.KeyValidatedBase(Me.TIPOLAKSICEController.TIPOLAKSICEDataSet)
        End If
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetNullItem.Click
        m_BaseMethods.SetNullItemClickBase(Me.TIPOLAKSICEController.TIPOLAKSICEDataSet, sender)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles contextMenu1.Popup
        m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.TIPOLAKSICEController.TIPOLAKSICEDataSet)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles textIDTIPOLAKSICE.MouseEnter, textNAZIVTIPOLAKSICE.MouseEnter
        m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.TIPOLAKSICEController.TIPOLAKSICEDataSet, sender)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDTIPOLAKSICE.Enter
        ' select numeric field content
        CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor).SelectAll()
    End Sub

End Class
