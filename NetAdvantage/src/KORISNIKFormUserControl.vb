Imports ZalbeNex
Imports System.Windows.Forms
Imports VGHelper

''' <summary>
''' Edits one KORISNIK record in bound editors and hands the mode-dependent work to a
''' GenericFormClass. The caller sets the controller (mode, KeysRow, ForeignKeys, CopyRows and the
''' dataset) and then calls LoadComponent. LoadComponent rebinds the editors to the controller's
''' dataset, builds m_BaseMethods, styles the editors for the mode and, on insert, adds the new row
''' and fills its key. Before a save, ProvjeraObveznihPolja checks the required fields and Confirm
''' commits the bound values or marks the rows deleted. After a saved insert,
''' ResumeBindingPostUpdate switches the control to update mode.
''' </summary>
Public Class KORISNIKFormUserControl

    ''' <summary>
    ''' Assigned only in LoadComponent. Confirm, ResumeBindingPostUpdate and every event handler
    ''' below dereference it, so LoadComponent has to run before any of them.
    ''' </summary>
    Private m_BaseMethods As GenericFormClass
    ''' <summary>
    ''' Source of the mode, keys and dataset that LoadComponent reads. Replacing it through the
    ''' property after LoadComponent rebinds nothing, because m_BaseMethods keeps the dataset it was
    ''' built with.
    ''' </summary>
    Private m_Controller As KORISNIKController
    Private m_FrameworkDescription As String
    ''' <summary>
    ''' Overwritten from the controller in LoadComponent and set to the saved row after an insert;
    ''' CopyRowsFromKeys reads the controller's KeysRow, not this field.
    ''' </summary>
    Private m_KeysRow As DataRow
    ''' <summary>
    ''' Parent row handed to CreateNewRow; when it is Nothing, the new row gets no parent keys.
    ''' </summary>
    Private m_ForeignKeys As DataRow
    ''' <summary>
    ''' Snapshot of the controller's mode at load time. GenericFormClass keeps its own copy, so
    ''' ResumeBindingPostUpdate changes both.
    ''' </summary>
    Private m_Mode As VallevanMode
    ''' <summary>
    ''' Nothing in this control adds a grid, so the grid loop in FormLoadStyle finds none here.
    ''' </summary>
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String
    Friend WithEvents erpGreska As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' False keeps the key editor enabled on insert (FormLoadStyle disables a key editor only when
    ''' autoNumber is set), so the proposed code can still be overwritten by hand.
    ''' </summary>
    Private m_AutoNumber As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' A new control starts in insert mode until the caller sets the controller's mode.
        m_Controller = New KORISNIKController
        m_Controller.Mode = VallevanMode.Insert
        ' erpGreska carries the required-field marks, apart from errorProvider1, which is bound to the dataset.
        erpGreska = New ErrorProvider
        erpGreska.ContainerControl = Me
    End Sub

    ''' <summary>
    ''' Hidden from the designer's property grid, so the controller is only set in code.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property KORISNIKController() As KORISNIKController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As KORISNIKController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter writes only the local field; LoadComponent replaces it with the controller's
    ''' KeysRow, so setting it beforehand has no lasting effect.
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
    ''' LoadComponent passes m_FrameworkDescription and m_FirstLevelName to GenericFormClass, which
    ''' uses the description as the caption of its duplicate-key message, so they arrive only if
    ''' this Load handler has run first.
    ''' </summary>
    Private Sub KORISNIKFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = " Podaci o korisniku"
        errorProvider1.ContainerControl = Me

        m_FrameworkDescription = "Podaci o korisniku"
        m_FirstLevelName = "KORISNIK"

        ' Enter moves focus on like Tab.
        AddHandler Me.textIDKORISNIK.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textKORISNIK1NAZIV.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textKORISNIK1ADRESA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textKORISNIK1MJESTO.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textKORISNIK1VBDI.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textKORISNIK1ZIRO.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textKORISNIK2NAZIV.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textKORISNIK2ADRESA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textKORISNIK2MJESTO.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textKORISNIK2VBDI.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textKORISNIK2ZIRO.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textMBKORISNIK.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textMBKORISNIKJEDINICA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textJMBGKORISNIK.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textOIBKORISNIK.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textKONTAKTOSOBA.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textKONTAKTTELEFON.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textKONTAKTFAX.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textEMAIL.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textNADLEZNAPU.KeyDown, AddressOf PretvoriEnterUTab
        ' The check box is wired too, so Enter moves on from it as well.
        AddHandler Me.checkSTAZUKOEFICIJENTU.KeyDown, AddressOf PretvoriEnterUTab
        AddHandler Me.textRKP.KeyDown, AddressOf PretvoriEnterUTab
    End Sub

    ' Pregled obveznih polja
    Public Function ProvjeraObveznihPolja() As Boolean
        ' Each required editor is tested on its trimmed text, so an entry of only spaces counts as
        ' empty. MBKORISNIK, MBKORISNIKJEDINICA, JMBGKORISNIK, OIBKORISNIK, RKP and the check box
        ' are not tested.
        Dim msgString As String = ""
        Dim titleString As String

        If Me.textIDKORISNIK.Text.Trim = "" Then
            titleString = "Šifra korisnika - obvezno za unos"
            erpGreska.SetError(Me.textIDKORISNIK, titleString)
            ' The separator goes in only before the second and later items, so the list never
            ' starts with a blank line; with only E-mail and the tax office empty, the body is
            ' exactly two bullet lines.
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            ' Clearing the mark on a filled field removes a mark left by an earlier failed check.
            erpGreska.SetError(Me.textIDKORISNIK, "")
        End If
        If Me.textKORISNIK1NAZIV.Text.Trim = "" Then
            titleString = "Naziv (korisnik) - obvezno za unos"
            erpGreska.SetError(Me.textKORISNIK1NAZIV, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textKORISNIK1NAZIV, "")
        End If
        If Me.textKORISNIK1ADRESA.Text.Trim = "" Then
            titleString = "Ulica i broj (korisnik) - obvezno za unos"
            erpGreska.SetError(Me.textKORISNIK1ADRESA, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textKORISNIK1ADRESA, "")
        End If
        If Me.textKORISNIK1MJESTO.Text.Trim = "" Then
            titleString = "Mjesto (korisnik) - obvezno za unos"
            erpGreska.SetError(Me.textKORISNIK1MJESTO, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textKORISNIK1MJESTO, "")
        End If
        If Me.textKORISNIK1VBDI.Text.Trim = "" Then
            titleString = "VBDI žiro računa korisnika - obvezno za unos"
            erpGreska.SetError(Me.textKORISNIK1VBDI, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textKORISNIK1VBDI, "")
        End If
        If Me.textKORISNIK1ZIRO.Text.Trim = "" Then
            titleString = "Broj žiro računa korisnika - obvezno za unos"
            erpGreska.SetError(Me.textKORISNIK1ZIRO, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textKORISNIK1ZIRO, "")
        End If
        If Me.textKORISNIK2NAZIV.Text.Trim = "" Then
            titleString = "Naziv (riznica) - obvezno za unos"
            erpGreska.SetError(Me.textKORISNIK2NAZIV, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textKORISNIK2NAZIV, "")
        End If
        If Me.textKORISNIK2ADRESA.Text.Trim = "" Then
            titleString = "Ulica i broj (riznica) - obvezno za unos"
            erpGreska.SetError(Me.textKORISNIK2ADRESA, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textKORISNIK2ADRESA, "")
        End If
        If Me.textKORISNIK2MJESTO.Text.Trim = "" Then
            titleString = "Mjesto (riznica) - obvezno za unos"
            erpGreska.SetError(Me.textKORISNIK2MJESTO, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textKORISNIK2MJESTO, "")
        End If
        If Me.textKORISNIK2VBDI.Text.Trim = "" Then
            titleString = "VBDI žiro računa riznice - obvezno za unos"
            erpGreska.SetError(Me.textKORISNIK2VBDI, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textKORISNIK2VBDI, "")
        End If
        If Me.textKORISNIK2ZIRO.Text.Trim = "" Then
            titleString = "Broj žiro računa riznice - obvezno za unos"
            erpGreska.SetError(Me.textKORISNIK2ZIRO, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textKORISNIK2ZIRO, "")
        End If
        If Me.textKONTAKTOSOBA.Text.Trim = "" Then
            titleString = "Kontakt osoba - obvezno za unos"
            erpGreska.SetError(Me.textKONTAKTOSOBA, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textKONTAKTOSOBA, "")
        End If
        If Me.textKONTAKTTELEFON.Text.Trim = "" Then
            titleString = "Kontakt telefon - obvezno za unos"
            erpGreska.SetError(Me.textKONTAKTTELEFON, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textKONTAKTTELEFON, "")
        End If
        If Me.textKONTAKTFAX.Text.Trim = "" Then
            titleString = "Kontakt fax - obvezno za unos"
            erpGreska.SetError(Me.textKONTAKTFAX, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textKONTAKTFAX, "")
        End If
        If Me.textEMAIL.Text.Trim = "" Then
            titleString = "E-mail - obvezno za unos"
            erpGreska.SetError(Me.textEMAIL, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textEMAIL, "")
        End If
        If Me.textNADLEZNAPU.Text.Trim = "" Then
            titleString = "Nadležna ispostava porezne uprave - obvezno za unos"
            erpGreska.SetError(Me.textNADLEZNAPU, titleString)
            If msgString <> "" Then
                msgString = msgString & vbNewLine
            End If
            msgString = msgString & "• " & titleString
        Else
            erpGreska.SetError(Me.textNADLEZNAPU, "")
        End If

        ' All missing fields are reported together in one warning rather than one box per field.
        If msgString <> "" Then
            MessageBox.Show("Prije spremanja ispravite podatke prema sljedećim uputama:" & vbNewLine & _
            msgString, "Spremi", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Nothing in the row is touched on failure; Confirm does not call this check, so a
            ' save needs both calls.
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Other keys pass through unchanged; for Enter, SendKeys delivers a Tab to the focused
    ''' control, so focus follows the tab order.
    ''' </summary>
    Private Sub PretvoriEnterUTab(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Public Sub LoadComponent()
        m_Mode = m_Controller.Mode
        m_KeysRow = m_Controller.KeysRow
        m_ForeignKeys = m_Controller.ForeignKeys
        ' ChangeBinding finds its binding manager through dsKORISNIKDataSet1, so it runs while that field still
        ' refers to the dataset the designer bound the controls to.
        ChangeBinding()
        ' From here on, the designer field refers to the controller's dataset, so a later
        ' ChangeBinding call looks up that dataset's binding manager.
        dsKORISNIKDataSet1 = m_Controller.KORISNIKDataSet

        ' Level 0 and table "KORISNIK": GenericFormClass searches the controls of Form_Fill_Panel,
        ' nested ones included, and matches each editor to a column by the name after its
        ' lower-case prefix.
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "KORISNIK", m_Mode, m_Controller.KORISNIKDataSet, _
            m_Controller.KORISNIKDataSet.Tables("KORISNIK").Columns, Me.Form_Fill_Panel.Controls, m_DataGrids, m_AutoNumber, 0)

        FormHelperClass.ChangeTablesDefaults(m_Controller.KORISNIKDataSet.Tables("KORISNIK"))
        ' With m_AutoNumber False: delete disables every matched editor, update disables the
        ' editors of primary-key columns, and insert leaves all of them enabled.
        m_BaseMethods.FormLoadStyle()

        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() Then
            ' The loaded row's key becomes the default of the child tables' key columns; the call
            ' does nothing while the table has no undeleted row.
            m_BaseMethods.DataGridKeys(m_Controller.KORISNIKDataSet)
        End If

        ' Insert mode: the new row is added first, then filled from the copied record or given a
        ' proposed code; with 41 as the highest stored IDKORISNIK, the editor shows 42.
        If m_BaseMethods.IsInsert() Then
            m_BaseMethods.CreateNewRow(m_Controller.KORISNIKDataSet, m_ForeignKeys)
            ' Copy mode starts the new record from the one named by KeysRow.
            If m_Controller.CopyRows Then
                CopyRowsFromKeys()
            Else
                ' The new code is the highest stored code plus one.
                FormHelperClass.SetValue(Me.textIDKORISNIK, CStr(DBFunkcije.MaxID("IDKORISNIK", "KORISNIK", "") + 1), GetType(Int32))
            End If
            ' Runs again once the key has been set, so the child key defaults are read from the
            ' row as it now stands instead of as CreateNewRow left it.
            m_BaseMethods.DataGridKeys(m_Controller.KORISNIKDataSet)
        End If

        Me.textIDKORISNIK.Focus()
    End Sub

    ''' <summary>
    ''' Public so it can be called again when the controller's dataset changes; it relies on
    ''' whatever dsKORISNIKDataSet1 refers to at that moment.
    ''' </summary>
    Public Sub ChangeBinding()
        Dim oBindingManagerBase As BindingManagerBase = BindingContext.Item(dsKORISNIKDataSet1, "KORISNIK")

        'called when data set source has changed as after copy rows - new data
        FormHelperClass.ChangeBinding(oBindingManagerBase, m_Controller.KORISNIKDataSet)
        ' Bound to the dataset, this provider shows the row and column errors stored in it,
        ' separate from the required-field marks in erpGreska.
        errorProvider1.DataSource = m_Controller.KORISNIKDataSet

    End Sub

    ''' <summary>
    ''' Fills a fresh dataset with the record whose IDKORISNIK is in the controller's KeysRow and
    ''' copies it into the KORISNIK table being edited. KeysRow must be set and its IDKORISNIK must
    ''' convert with CInt.
    ''' </summary>
    Private Sub CopyRowsFromKeys()
        Dim copyDataSet As New KORISNIKDataSet
        DataAdapterFactory.GetKORISNIKDataAdapter.Fill(copyDataSet, CInt(m_Controller.KeysRow.Item("IDKORISNIK")))
        FormHelperClass.CopyRows(copyDataSet, m_Controller.KORISNIKDataSet, "KORISNIK")
    End Sub

    ''' <summary>
    ''' Used only in delete mode, where the rows were loaded from the store; marking them leaves the
    ''' actual removal to whoever saves the dataset.
    ''' </summary>
    Private Sub DeleteMethod()
        ' Every first-level row is marked deleted; the caller writes the change.
        For Each oRow As DataRow In m_Controller.KORISNIKDataSet.Tables("KORISNIK").Rows
            oRow.Delete()
        Next
    End Sub

    Private Sub FirstLevelEndEdit()
        ' Each column binding is ended first, then the table binding, so pending edits reach the row.
        For Each columnName As String In New AttributeEnabledEnumeratorCollection(m_Controller.KORISNIKDataSet.Tables("KORISNIK").Columns)
            Me.BindingContext(m_Controller.KORISNIKDataSet, "KORISNIK." & columnName).EndCurrentEdit()
        Next
        Me.BindingContext(m_Controller.KORISNIKDataSet, "KORISNIK").EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' True means the dataset is ready for the caller to save. False means the validator found
    ''' errors, and the pending edits are left open.
    ''' </summary>
    Public Function Confirm() As Boolean
        ' Moving focus off the active editor lets it validate and commit its value.
        Form_Fill_Panel.Focus()
        ' Delete skips the validator check, because the rows are only marked deleted.
        If m_BaseMethods.IsDelete Then
            ' No editor values are ended here, since a deleted row's values are not written.
            DeleteMethod()
            Return True
        End If

        ' The panel takes no focus, so every editor is validated here and writes its value through
        ' its binding before the rows are ended.
        Me.ValidateChildren()
        ' Only errorProviderValidator1 decides here; the required-field check is a separate call.
        If errorProviderValidator1.HasErrors Then
            Return False
        End If

        FirstLevelEndEdit()
        Return True
    End Function

    Public Sub ResumeBindingPostUpdate()
        ' After an insert is saved the control goes on in update mode with the saved row.
        If m_Controller.KORISNIKDataSet.Tables("KORISNIK").Rows.Count > 0 AndAlso m_BaseMethods.IsInsert Then
            m_Mode = VallevanMode.Update
            ' Without this line, GenericFormClass would keep styling the editors for insert and
            ' KeyValidated would keep running the duplicate-key check.
            m_BaseMethods.Mode = m_Mode
            ' The first row is taken as the saved record, which the Count check above guarantees
            ' exists.
            m_KeysRow = m_Controller.KORISNIKDataSet.Tables("KORISNIK").Rows(0)
            ' Restyling in update mode disables the key editor, so the saved code can no longer be
            ' changed.
            m_BaseMethods.FormLoadStyle()
            m_BaseMethods.SetDefaultValues(m_Controller.KORISNIKDataSet)
        End If
    End Sub

    ''' <summary>
    ''' Runs only in insert mode, when the key is still being chosen.
    ''' </summary>
    Private Sub KeyValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDKORISNIK.Validated
        ' In update mode the key editor is disabled. On insert, KeyValidatedBase ends the row's
        ' edit, refreshes the child key defaults and shows a message when the typed code already
        ' exists.
        If m_BaseMethods.IsInsert Then
            m_BaseMethods.KeyValidatedBase(Me.KORISNIKController.KORISNIKDataSet)
        End If
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetNullItem.Click
        ' The context menu item sets the column of the editor the menu was opened on to DBNull;
        ' nothing happens if that editor matches no column.
        m_BaseMethods.SetNullItemClickBase(Me.KORISNIKController.KORISNIKDataSet, sender)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles contextMenu1.Popup
        ' The items are enabled only for a column that allows DBNull, and never in delete mode.
        m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.KORISNIKController.KORISNIKDataSet)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles textIDKORISNIK.MouseEnter, textKORISNIK1NAZIV.MouseEnter, textKORISNIK1ADRESA.MouseEnter, textKORISNIK1MJESTO.MouseEnter, textKORISNIK1VBDI.MouseEnter, textKORISNIK1ZIRO.MouseEnter, textKORISNIK2NAZIV.MouseEnter, textKORISNIK2ADRESA.MouseEnter, textKORISNIK2MJESTO.MouseEnter, textKORISNIK2VBDI.MouseEnter, textKORISNIK2ZIRO.MouseEnter, textMBKORISNIK.MouseEnter, textMBKORISNIKJEDINICA.MouseEnter, textJMBGKORISNIK.MouseEnter, textOIBKORISNIK.MouseEnter, textKONTAKTOSOBA.MouseEnter, textKONTAKTTELEFON.MouseEnter, textKONTAKTFAX.MouseEnter, textEMAIL.MouseEnter, textNADLEZNAPU.MouseEnter, checkSTAZUKOEFICIJENTU.MouseEnter, textRKP.MouseEnter
        ' The tooltip shows the column's caption; an editor whose name matches no column gets no
        ' tooltip.
        m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.KORISNIKController.KORISNIKDataSet, sender)
    End Sub

    ''' <summary>
    ''' The cast means every control in this Handles list has to be an UltraNumericEditor; only the
    ''' key and RKP editors are listed.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles textIDKORISNIK.Enter, textRKP.Enter
        ' select numeric field content
        CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor).SelectAll()
    End Sub

End Class
