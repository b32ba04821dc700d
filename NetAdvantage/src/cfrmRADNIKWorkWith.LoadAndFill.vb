' Manages the list of Radnici records. On load it reads the controller's mode flags, sets up the
' main grid and fills it through one of several filtered fill methods. It then builds five detail
' grids on views over the filled data set. FillData uses m_FillByMethod to pick a FillFillBy
' routine, which sets the grid control's FillMethod and its parameter, and then runs the fill. The
' insert, copy, update and delete handlers open cfrmRADNIKForm modally with a new controller,
' taking the selected row from GetSelectedRow, and refill the list afterwards. On closing, the
' lower grids are saved, filters are cleared and the grid layout is written to RADNIK.lyt in the
' startup folder, which UcitajGridLayout reads back.
Option Explicit On 

Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel
Imports Vallevan.Data
Imports System.Text

Partial Public Class cfrmRADNIKWorkWith
    Inherits System.Windows.Forms.Form

#Region " Methods "

#End Region

#Region " Controls "

#End Region

#Region " Properties "

    ''' <summary>
    ''' Bound in Load, after the first FillData, to the currency manager of the main grid's data
    ''' source. It is declared WithEvents so its position changes can drive the detail grids, and
    ''' Load and FillData also call m_cm_PositionChanged directly.
    ''' </summary>
    Private WithEvents m_cm As CurrencyManager

#End Region

#Region " Event Handling "
    ''' <summary>
    ''' The order of steps matters here. The controller flags are copied first because the caption,
    ''' the double-click handler and the button texts depend on m_SelectRow. Then the grid is
    ''' configured and filled, the focus work is deferred, and the currency manager is bound. The
    ''' form stays minimized until the last line maximizes it.
    ''' </summary>
    Private Sub cfrmRADNIKWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Minimized

        ' Copied once from the controller and later read by FillData, the FillFillBy routines and
        ' Insert_Click. Changing the controller after load has no effect on this form.
        m_SelectRow = Me.WorkWithController.SelectRow
        m_AddTasks = Me.WorkWithController.AddTasks
        m_FillByMethod = Me.WorkWithController.FillByMethod
        m_FillByRow = Me.WorkWithController.FillByRow

        m_FrameworkDescription = "Radnici"

        ' In select mode a double-click picks the row through Select_Click and the SEL item is
        ' shown, so update is labelled with F2. Otherwise a double-click goes to
        ' DataGrid_DoubleClick and update is labelled with Enter.
        If m_SelectRow = True Then
            Me.Text = "  Radnici: " & m_Resources.GetString("Select")
            AddHandler Me.userControlDataGridRADNIK.DataGrid.DoubleClick, AddressOf Select_Click
            Me.UltraExplorerBar1.Groups(0).Items.Item("SEL").Visible = True
            Me.UltraExplorerBar1.Groups(0).Items.Item("UPD").Text = "F2 - Izmjeni"
        Else
            Me.Text = "  Radnici"
            AddHandler Me.userControlDataGridRADNIK.DataGrid.DoubleClick, AddressOf DataGrid_DoubleClick
            Me.UltraExplorerBar1.Groups(0).Items.Item("SEL").Visible = False
            Me.UltraExplorerBar1.Groups(0).Items.Item("UPD").Text = "Enter - Izmjeni"
        End If

        'Grid Settings
        AddHandler Me.userControlDataGridRADNIK.DataGrid.KeyDown, AddressOf DataGrid_KeyDown
        ' The main grid is read-only, with delete, update and add-new switched off, so every
        ' change goes through cfrmRADNIKForm. Single-column header sorting and a filter row stay
        ' available.
        Me.userControlDataGridRADNIK.DataGrid.DisplayLayout.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        Me.userControlDataGridRADNIK.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.userControlDataGridRADNIK.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.userControlDataGridRADNIK.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridRADNIK.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.userControlDataGridRADNIK.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.userControlDataGridRADNIK.DataGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Me.userControlDataGridRADNIK.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal

        'Hiding unnecessary grids
        Dim c As Integer
        ' Starts at 1, so band 0 with the top-level records stays visible and every child band is
        ' hidden. With only one band the loop runs as For 1 To 0 and its body never executes.
        For c = 1 To Me.userControlDataGridRADNIK.DataGrid.DisplayLayout.Bands.Count - 1
            Me.userControlDataGridRADNIK.DataGrid.DisplayLayout.Bands(c).Hidden = True
        Next

        'Fill ...
        FillData()

        ' BeginInvoke posts the focus routine to the message queue, so it runs after Load has
        ' returned and the grid has been filled. In select mode the cursor starts in the filter
        ' row; otherwise the first row is highlighted. Any exception from posting is discarded by
        ' the empty Catch.
        Try
            If m_SelectRow = True Then
                Me.userControlDataGridRADNIK.DataGrid.BeginInvoke(New System.Windows.Forms.MethodInvoker(AddressOf EnterEditModeOnFilter))
            Else
                Me.userControlDataGridRADNIK.DataGrid.BeginInvoke(New System.Windows.Forms.MethodInvoker(AddressOf SelectFirstRowInGrid))
            End If
        Catch exc As Exception
        End Try

        ' All five detail grids share the single handler Detalji_DoubleClickRow.
        AddHandler Me.ugrdBruto.DoubleClickRow, AddressOf Detalji_DoubleClickRow
        AddHandler Me.ugrdNeto.DoubleClickRow, AddressOf Detalji_DoubleClickRow
        AddHandler Me.ugrdObustave.DoubleClickRow, AddressOf Detalji_DoubleClickRow
        AddHandler Me.ugrdOlaksice.DoubleClickRow, AddressOf Detalji_DoubleClickRow
        AddHandler Me.ugrdOsobniOdbitak.DoubleClickRow, AddressOf Detalji_DoubleClickRow

        ' Must follow FillData, because the grid's DataSource is the key that identifies this
        ' CurrencyManager in the form's BindingContext.
        m_cm = CType(Me.BindingContext.Item(Me.userControlDataGridRADNIK.DataGrid.DataSource), CurrencyManager)

        ' Called directly with Nothing arguments, because no position or tab change has fired yet.
        ' This brings the detail grids and tab state in line with the initial row. Both handlers
        ' therefore have to accept Nothing for sender and e.
        m_cm_PositionChanged(Nothing, Nothing)
        UltraTabControl1_SelectedTabChanged(Nothing, Nothing)

        Me.WindowState = FormWindowState.Maximized

    End Sub

    Private Sub EnterEditModeOnFilter()

        'Setting focus on filter
        Me.userControlDataGridRADNIK.DataGrid.Focus()
        ' Cells(0) is the first column of the filter row. Making it the active cell first means
        ' the edit-mode actions below apply to that cell.
        Me.userControlDataGridRADNIK.DataGrid.ActiveCell = Me.userControlDataGridRADNIK.DataGrid.Rows.FilterRow.Cells(0)
        'entering in edit mode, eliminating the previous state.
        Me.userControlDataGridRADNIK.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
        Me.userControlDataGridRADNIK.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)

    End Sub

    ''' <summary>
    ''' Runs through BeginInvoke from Load. It moves to the first row, then sets ActiveRow
    ''' explicitly to the first child row. On an empty grid GetRow gives Nothing, which the check
    ''' below catches, so no row is selected.
    ''' </summary>
    Private Sub SelectFirstRowInGrid()

        'Selecting first row in grid
        Me.userControlDataGridRADNIK.DataGrid.Focus()
        Me.userControlDataGridRADNIK.DataGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid, False, False)
        Me.userControlDataGridRADNIK.DataGrid.ActiveRow = Me.userControlDataGridRADNIK.DataGrid.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
        If Not Me.userControlDataGridRADNIK.DataGrid.ActiveRow Is Nothing Then
            Me.userControlDataGridRADNIK.DataGrid.ActiveRow.Selected = True
        End If

    End Sub

    ''' <summary>
    ''' The steps run in order: the lower grids are saved, filters are cleared, and then the layout
    ''' is saved. SnimiGridLayout saves all property categories, so clearing first keeps the current
    ''' filter conditions out of RADNIK.lyt.
    ''' </summary>
    Private Sub cfrmRADNIKWorkWith_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        'call save teh last state of the donje gridove 
        SpremiDonjeGridove(True)
        MakniFilter()
        SnimiGridLayout()

        ' Only a non-modal form resets the flag, and this cast assumes that the MDI parent is a
        ' frmMain.
        If Me.Modal = False Then
            CType(Me.MdiParent, frmMain).m_bPrikazanoRADNIK = False
        End If

    End Sub

    ''' <summary>
    ''' Restores the layout that SnimiGridLayout saved in RADNIK.lyt in the startup folder. Without
    ''' that file, each band 0 column is auto-sized to fit its visible rows. Any error while reading
    ''' is swallowed by the empty Catch.
    ''' </summary>
    Private Sub UcitajGridLayout()

        Dim F As IO.FileStream = Nothing
        Dim Column As Infragistics.Win.UltraWinGrid.UltraGridColumn

        Try

            If IO.File.Exists(Application.StartupPath & "\RADNIK.lyt") = True Then
                F = New System.IO.FileStream(Application.StartupPath & "\RADNIK.lyt", IO.FileMode.Open)
                F.Seek(0, IO.SeekOrigin.Begin)
                Me.userControlDataGridRADNIK.DataGrid.DisplayLayout.Load(F)
                F.Close()
            Else
                For Each Column In Me.userControlDataGridRADNIK.DataGrid.DisplayLayout.Bands(0).Columns
                    Column.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
                Next


            End If

        Catch ex As Exception
        Finally
            ' Covers the path where Load throws before the stream is closed. On success, Close has
            ' already run, and closing a FileStream a second time is allowed.
            If Not F Is Nothing Then F.Close()
        End Try
    End Sub

    ''' <summary>
    ''' FileMode.Create overwrites any existing RADNIK.lyt. There is no exception handling here, so
    ''' an I/O failure propagates out of the Closing handler that calls this.
    ''' </summary>
    Private Sub SnimiGridLayout()

        Dim F As IO.FileStream

        F = New System.IO.FileStream(Application.StartupPath & "\RADNIK.lyt", IO.FileMode.Create)
        F.Seek(0, IO.SeekOrigin.Begin)
        Me.userControlDataGridRADNIK.DataGrid.DisplayLayout.Save(F, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
        F.Close()

    End Sub

    Private Sub MakniFilter()
        'Clear any existing filter condition
        Dim Band As UltraGridBand
        ' Loops over every band, not only band 0, so filters on the hidden child bands are cleared
        ' too.
        For Each Band In Me.userControlDataGridRADNIK.DataGrid.DisplayLayout.Bands
            Band.ColumnFilters.ClearAllFilters()
        Next
    End Sub

    ''' <summary>
    ''' The controller receives m_FillByRow as its foreign keys, so a record added from a filtered
    ''' list gets the filter's parent row. ShowDialog blocks, so Refresh and FillData run only after
    ''' the dialog closes, whatever the user did in it.
    ''' </summary>
    Private Sub Insert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New cfrmRADNIKForm()
        frm.RADNIKController = New RADNIKController()
        frm.RADNIKController.Mode = VallevanMode.Insert
        frm.RADNIKController.ForeignKeys = Me.m_FillByRow
        frm.ShowDialog()
        frm.Dispose()
        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Works like Insert_Click, but CopyRows together with KeysRow gives the controller the
    ''' selected row as the source to copy. If no row is selected, only the message from
    ''' GetSelectedRow appears and nothing is refilled.
    ''' </summary>
    Private Sub InsertCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() = True Then
            Dim frm As New cfrmRADNIKForm()
            frm.RADNIKController = New RADNIKController()
            frm.RADNIKController.Mode = VallevanMode.Insert
            frm.RADNIKController.ForeignKeys = Me.m_FillByRow
            frm.RADNIKController.CopyRows = True
            frm.RADNIKController.KeysRow = m_KeysRow
            frm.ShowDialog()
            frm.Dispose()
            Me.Refresh()
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the insert handlers, Refresh and FillData sit outside the If. The grid is refilled
    ''' even when no row was selected and no dialog was opened.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() = True Then
            Dim frm As New cfrmRADNIKForm()
            frm.RADNIKController = New RADNIKController()
            frm.RADNIKController.Mode = VallevanMode.Update
            frm.RADNIKController.KeysRow = m_KeysRow
            frm.ShowDialog()
            frm.Dispose()
        End If
        Me.Refresh()
        FillData()
    End Sub

    ''' <summary>
    ''' Follows the same flow as Update_Click, but in Delete mode. The dialog works on m_KeysRow,
    ''' and the list is refilled in every case.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetSelectedRow() = True Then
            Dim frm As New cfrmRADNIKForm()
            frm.RADNIKController = New RADNIKController()
            frm.RADNIKController.Mode = VallevanMode.Delete
            frm.RADNIKController.KeysRow = m_KeysRow
            frm.ShowDialog()
            frm.Dispose()
        End If
        Me.Refresh()
        FillData()
    End Sub

    Private Sub Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Paged filling is switched back on here, while FillAll switches it off. Either handler
        ' then refills with the current fill method, so the choice persists across later fills.
        Me.userControlDataGridRADNIK.DataGrid.FillByPage = True
        FillData()
    End Sub

    Private Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.userControlDataGridRADNIK.DataGrid.FillByPage = False
        FillData()
    End Sub

    ''' <summary>
    ''' Serves as the DoubleClick handler in select mode and passes the work to SelectRowEvent.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectRowEvent()
    End Sub

    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Turns the grid's CurrentRowIndex into a data row through the control's DataView, so the
    ''' index is treated as a position in that view; for example, index 3 gives
    ''' DataView.Item(3).Row. The row is stored in m_KeysRow, which Insert copy, Update and Delete
    ''' pass to the controller. Returns False with the NoRowSelected message when the index is -1.
    ''' </summary>
    Private Function GetSelectedRow() As Boolean

        Dim selectedRowIndex As Integer
        selectedRowIndex = Me.userControlDataGridRADNIK.DataGrid.CurrentRowIndex

        If selectedRowIndex <> -1 Then
            m_KeysRow = Me.userControlDataGridRADNIK.DataView.Item(selectedRowIndex).Row
            Return True
        Else
            ShowMessage(m_Resources.GetString("NoRowSelected"))
            Return False
        End If

    End Function

    ''' <summary>
    ''' The FillFillBy routines only set the control's FillMethod and its parameter. The query
    ''' itself runs in Fill() further down, and the detail views are rebuilt against the tables
    ''' filled by that call.
    ''' </summary>
    Public Overridable Sub FillData()

        Try

            ' The match is on exact strings. An empty or unrecognised name falls to Case Else and
            ' loads all rows with "Fill".
            Select Case m_FillByMethod
                Case "FillByIDBANKE"
                    FillFillByIDBANKE()

                Case "FillByIDBENEFICIRANI"
                    FillFillByIDBENEFICIRANI()

                Case "FillByIDORGDIO"
                    FillFillByIDORGDIO()

                Case "FillByIDTITULA"
                    FillFillByIDTITULA()

                Case "FillByIDRADNOMJESTO"
                    FillFillByIDRADNOMJESTO()

                Case "FillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
                    FillFillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA()

                Case "FillByIDSTRUCNASPREMA"
                    FillFillByIDSTRUCNASPREMA()

                Case "FillByIDSTRUKA"
                    FillFillByIDSTRUKA()

                Case "FillByIDBRACNOSTANJE"
                    FillFillByIDBRACNOSTANJE()

                Case "FillByOPCINASTANOVANJAIDOPCINE"
                    FillFillByOPCINASTANOVANJAIDOPCINE()

                Case "FillByOPCINARADAIDOPCINE"
                    FillFillByOPCINARADAIDOPCINE()

                Case "FillByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"
                    FillFillByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA()

                Case Else ' Fill all data
                    Me.userControlDataGridRADNIK.FillMethod = "Fill"

            End Select

            ' All five side views are rebuilt after every fill. Only Vallevan.Exception is caught
            ' here; any other error reaches the caller.
            Me.userControlDataGridRADNIK.Fill()

            ' Bruto and Neto both show tableRADNIK1, but each gets its own DataView, so each grid
            ' keeps its own filter and sort.
            Me.dvBruto = New DataView(Me.userControlDataGridRADNIK.DataGrid.DataSet.tableRADNIK1)
            Me.ugrdBruto.DataSource = Me.dvBruto

            Me.dvNeto = New DataView(Me.userControlDataGridRADNIK.DataGrid.DataSet.tableRADNIK1)
            Me.ugrdNeto.DataSource = Me.dvNeto

            Me.dvOsobniOdbitak = New DataView(Me.userControlDataGridRADNIK.DataGrid.DataSet.tableRADNIK3)
            Me.ugrdOsobniOdbitak.DataSource = Me.dvOsobniOdbitak

            Me.dvObustave = New DataView(Me.userControlDataGridRADNIK.DataGrid.DataSet.tableRADNIK2)
            Me.ugrdObustave.DataSource = Me.dvObustave

            Me.dvOlaksice = New DataView(Me.userControlDataGridRADNIK.DataGrid.DataSet.tableRADNIK4)
            Me.ugrdOlaksice.DataSource = Me.dvOlaksice

            ' Brings the detail views back in line with the current row after the refill. On the
            ' first call, from Load, m_cm has not yet been assigned.
            m_cm_PositionChanged(Nothing, Nothing)

        Catch ex As Vallevan.Exception
            ShowMessage(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Filters by IDBANKE. CInt throws InvalidCastException on a value that is not numeric. That is
    ''' not a Vallevan.Exception, so it is not handled by the Catch in FillData.
    ''' </summary>
    Private Sub FillFillByIDBANKE()

        Dim strTitle As String = ""

        ' Setting userControlDataGridRADNIK
        Me.userControlDataGridRADNIK.FillMethod = "FillByIDBANKE"
        Me.userControlDataGridRADNIK.FillByIDBANKEIDBANKE = CInt(GetValueFromRow("IDBANKE", "IDBANKE"))

        ' The title starts as a comma, the key and a space; for key 42 it is ",42 ", and
        ' Substring(1) below drops the comma to give "42 ".
        strTitle += "," & Me.userControlDataGridRADNIK.FillByIDBANKEIDBANKE.ToString & " "
        ' The caption is replaced only when FormHelperClass.GetDescription finds no description
        ' for m_FillByRow.
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow = True Then
                Me.Text = m_Resources.GetString("Select") _
                    & "Radnici " & m_Resources.GetString("For") & " " _
                    & strTitle.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") _
                    & "Radnici " & m_Resources.GetString("For") & " " _
                    & strTitle.Substring(1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as FillFillByIDBANKE, except that the key is converted with CStr and passed to
    ''' the control as text.
    ''' </summary>
    Private Sub FillFillByIDBENEFICIRANI()

        Dim strTitle As String = ""

        ' Setting userControlDataGridRADNIK
        Me.userControlDataGridRADNIK.FillMethod = "FillByIDBENEFICIRANI"
        Me.userControlDataGridRADNIK.FillByIDBENEFICIRANIIDBENEFICIRANI = CStr(GetValueFromRow("IDBENEFICIRANI", "IDBENEFICIRANI"))

        strTitle += "," & Me.userControlDataGridRADNIK.FillByIDBENEFICIRANIIDBENEFICIRANI.ToString & " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow = True Then
                Me.Text = m_Resources.GetString("Select") _
                    & "Radnici " & m_Resources.GetString("For") & " " _
                    & strTitle.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") _
                    & "Radnici " & m_Resources.GetString("For") & " " _
                    & strTitle.Substring(1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern, filtering by IDORGDIO with an integer key converted by CInt.
    ''' </summary>
    Private Sub FillFillByIDORGDIO()

        Dim strTitle As String = ""

        ' Setting userControlDataGridRADNIK
        Me.userControlDataGridRADNIK.FillMethod = "FillByIDORGDIO"
        Me.userControlDataGridRADNIK.FillByIDORGDIOIDORGDIO = CInt(GetValueFromRow("IDORGDIO", "IDORGDIO"))

        strTitle += "," & Me.userControlDataGridRADNIK.FillByIDORGDIOIDORGDIO.ToString & " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow = True Then
                Me.Text = m_Resources.GetString("Select") _
                    & "Radnici " & m_Resources.GetString("For") & " " _
                    & strTitle.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") _
                    & "Radnici " & m_Resources.GetString("For") & " " _
                    & strTitle.Substring(1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern, filtering by IDTITULA. A key that is not numeric fails in CInt before any
    ''' caption is set.
    ''' </summary>
    Private Sub FillFillByIDTITULA()

        Dim strTitle As String = ""

        ' Setting userControlDataGridRADNIK
        Me.userControlDataGridRADNIK.FillMethod = "FillByIDTITULA"
        Me.userControlDataGridRADNIK.FillByIDTITULAIDTITULA = CInt(GetValueFromRow("IDTITULA", "IDTITULA"))

        strTitle += "," & Me.userControlDataGridRADNIK.FillByIDTITULAIDTITULA.ToString & " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow = True Then
                Me.Text = m_Resources.GetString("Select") _
                    & "Radnici " & m_Resources.GetString("For") & " " _
                    & strTitle.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") _
                    & "Radnici " & m_Resources.GetString("For") & " " _
                    & strTitle.Substring(1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern, filtering by IDRADNOMJESTO with an integer key. The caption ends with that
    ''' number followed by a space.
    ''' </summary>
    Private Sub FillFillByIDRADNOMJESTO()

        Dim strTitle As String = ""

        ' Setting userControlDataGridRADNIK
        Me.userControlDataGridRADNIK.FillMethod = "FillByIDRADNOMJESTO"
        Me.userControlDataGridRADNIK.FillByIDRADNOMJESTOIDRADNOMJESTO = CInt(GetValueFromRow("IDRADNOMJESTO", "IDRADNOMJESTO"))

        strTitle += "," & Me.userControlDataGridRADNIK.FillByIDRADNOMJESTOIDRADNOMJESTO.ToString & " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow = True Then
                Me.Text = m_Resources.GetString("Select") _
                    & "Radnici " & m_Resources.GetString("For") & " " _
                    & strTitle.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") _
                    & "Radnici " & m_Resources.GetString("For") & " " _
                    & strTitle.Substring(1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Unlike most of these routines, the two names passed to GetValueFromRow differ:
    ''' IDSTRUCNASPREMA and POTREBNASTRUCNASPREMAIDSTRUCNASPREMA. The value goes through CInt into
    ''' the long property that this fill method uses.
    ''' </summary>
    Private Sub FillFillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA()

        Dim strTitle As String = ""

        ' Setting userControlDataGridRADNIK
        Me.userControlDataGridRADNIK.FillMethod = "FillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
        Me.userControlDataGridRADNIK.FillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA = CInt(GetValueFromRow("IDSTRUCNASPREMA", "POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"))

        strTitle += "," & Me.userControlDataGridRADNIK.FillByPOTREBNASTRUCNASPREMAIDSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ToString & " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow = True Then
                Me.Text = m_Resources.GetString("Select") _
                    & "Radnici " & m_Resources.GetString("For") & " " _
                    & strTitle.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") _
                    & "Radnici " & m_Resources.GetString("For") & " " _
                    & strTitle.Substring(1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads the same IDSTRUCNASPREMA name as the previous routine, but feeds the separate
    ''' FillByIDSTRUCNASPREMA fill method and its own parameter.
    ''' </summary>
    Private Sub FillFillByIDSTRUCNASPREMA()

        Dim strTitle As String = ""

        ' Setting userControlDataGridRADNIK
        Me.userControlDataGridRADNIK.FillMethod = "FillByIDSTRUCNASPREMA"
        Me.userControlDataGridRADNIK.FillByIDSTRUCNASPREMAIDSTRUCNASPREMA = CInt(GetValueFromRow("IDSTRUCNASPREMA", "IDSTRUCNASPREMA"))

        strTitle += "," & Me.userControlDataGridRADNIK.FillByIDSTRUCNASPREMAIDSTRUCNASPREMA.ToString & " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow = True Then
                Me.Text = m_Resources.GetString("Select") _
                    & "Radnici " & m_Resources.GetString("For") & " " _
                    & strTitle.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") _
                    & "Radnici " & m_Resources.GetString("For") & " " _
                    & strTitle.Substring(1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern, filtering by IDSTRUKA with an integer key converted by CInt.
    ''' </summary>
    Private Sub FillFillByIDSTRUKA()

        Dim strTitle As String = ""

        ' Setting userControlDataGridRADNIK
        Me.userControlDataGridRADNIK.FillMethod = "FillByIDSTRUKA"
        Me.userControlDataGridRADNIK.FillByIDSTRUKAIDSTRUKA = CInt(GetValueFromRow("IDSTRUKA", "IDSTRUKA"))

        strTitle += "," & Me.userControlDataGridRADNIK.FillByIDSTRUKAIDSTRUKA.ToString & " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow = True Then
                Me.Text = m_Resources.GetString("Select") _
                    & "Radnici " & m_Resources.GetString("For") & " " _
                    & strTitle.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") _
                    & "Radnici " & m_Resources.GetString("For") & " " _
                    & strTitle.Substring(1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern, filtering by IDBRACNOSTANJE. The title, for example ",3 ", is trimmed to "3 ".
    ''' </summary>
    Private Sub FillFillByIDBRACNOSTANJE()

        Dim strTitle As String = ""

        ' Setting userControlDataGridRADNIK
        Me.userControlDataGridRADNIK.FillMethod = "FillByIDBRACNOSTANJE"
        Me.userControlDataGridRADNIK.FillByIDBRACNOSTANJEIDBRACNOSTANJE = CInt(GetValueFromRow("IDBRACNOSTANJE", "IDBRACNOSTANJE"))

        strTitle += "," & Me.userControlDataGridRADNIK.FillByIDBRACNOSTANJEIDBRACNOSTANJE.ToString & " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow = True Then
                Me.Text = m_Resources.GetString("Select") _
                    & "Radnici " & m_Resources.GetString("For") & " " _
                    & strTitle.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") _
                    & "Radnici " & m_Resources.GetString("For") & " " _
                    & strTitle.Substring(1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Like FillFillByIDBENEFICIRANI, this takes the key as text through CStr. It reads IDOPCINE
    ''' and passes OPCINASTANOVANJAIDOPCINE as the second name.
    ''' </summary>
    Private Sub FillFillByOPCINASTANOVANJAIDOPCINE()

        Dim strTitle As String = ""

        ' Setting userControlDataGridRADNIK
        Me.userControlDataGridRADNIK.FillMethod = "FillByOPCINASTANOVANJAIDOPCINE"
        Me.userControlDataGridRADNIK.FillByOPCINASTANOVANJAIDOPCINEOPCINASTANOVANJAIDOPCINE = CStr(GetValueFromRow("IDOPCINE", "OPCINASTANOVANJAIDOPCINE"))

        strTitle += "," & Me.userControlDataGridRADNIK.FillByOPCINASTANOVANJAIDOPCINEOPCINASTANOVANJAIDOPCINE.ToString & " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_SelectRow = True Then
                Me.Text = m_Resources.GetString("Select") _
                    & "Radnici " & m_Resources.GetString("For") & " " _
                    & strTitle.Substring(1)
            Else
                Me.Text = m_Resources.GetString("Workwith") _
                    & "Radnici " & m_Resources.GetString("For") & " " _
                    & strTitle.Substring(1)
            End If
        End If
    End Sub
#End Region

End Class
