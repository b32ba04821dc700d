' A grid control that binds the OLAKSICE table of a typed dataset through a DataView and fills it
' with the OLAKSICE data adapter. FillMethod chooses a plain Fill or one of two filtered methods,
' and FillByPage chooses whole or paged loading. Every load is synchronous and has the same shape:
' PreFill saves the active row and suspends the grid, the loading flag goes up, the adapter fills
' the dataset, and ResumeBindingPostThread restores the grid, caption and selection. Scrolling to
' the last row makes the scroll handler advance m_StartRow by PageSize and call Refill, which adds
' the next page to the rows already held.
Imports ZalbeNex.BusinessFramework
Imports ZalbeNex

Imports ValleVan
Imports ValleVan.WinForm.Helper
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Reflection
Imports System.Threading

#Region "Vallevan ComponentModel Annotations"

Imports System.ComponentModel


#End Region
Public Class OLAKSICEDataGrid
  Inherits VallevanDataGrid
#Region "Data Binding"
#Region "Members"

''' <summary>
''' The dataset all loads fill; assigning a new one through DataSet also moves dv1 onto its OLAKSICE
''' table.
''' </summary>
Private dsOLAKSICEDataSet1 As ZalbeNex.OLAKSICEDataSet
Private dv1 As DataView
''' <summary>
''' Holds "Fill" or a name beginning "FillBy"; the six-character prefix is dropped to form the
''' FillPageBy name for paged loads.
''' </summary>
Private m_FillMethod As String = "Fill"
Private m_FillByIDGRUPEOLAKSICAIDGRUPEOLAKSICA As Integer
Private m_FillByIDTIPOLAKSICEIDTIPOLAKSICE As Integer
Private m_FillByPage As Boolean = False
''' <summary>
''' Page length and paging step; the DefaultValue(60) attribute on PageSize relies on this starting
''' value.
''' </summary>
Private m_PageSize As Integer = 60
''' <summary>
''' Raised between PreFill and ResumeBindingPostThread; it keeps scroll events from starting a
''' second load and makes CurrentRowIndex report -1.
''' </summary>
Private m_GridLoading As Boolean
''' <summary>
''' Shared resource manager, read here just for the localized "Rows" caption word.
''' </summary>
Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

#End Region
#Region "Constructor"

Public Sub New()
MyBase.New()
      dsOLAKSICEDataSet1 = New ZalbeNex.OLAKSICEDataSet
      dv1 = New DataView()
dv1.Table = dsOLAKSICEDataSet1.OLAKSICE
' Binding through the view lets the DataSet property replace the dataset while DataSource stays
' the same.
Me.DataSource = dv1

              ' Names other than "Fill" must exist on the adapter type, since the load code finds
              ' them with GetMethod.
              myFillMethods = New StandardValuesCollection(New String(2) {"Fill", "FillByIDGRUPEOLAKSICA", "FillByIDTIPOLAKSICE"})

      AddHandler Me.AfterRowRegionScroll, AddressOf Grid_AfterRowRegionScroll
End Sub

#End Region
#Region "Data Properties"

<Category("Vallevan Work With "), _
Browsable(False)> Public Overridable Property DataSet() As ZalbeNex.OLAKSICEDataSet
Get
 Return dsOLAKSICEDataSet1
End Get
Set(ByVal Value As ZalbeNex.OLAKSICEDataSet)
 dsOLAKSICEDataSet1 = Value
 dv1.Table = dsOLAKSICEDataSet1.OLAKSICE
End Set
End Property

<Category("Vallevan Work With "), _
Browsable(False)> Public Overridable ReadOnly Property DataAdapter() As ZalbeNex.IOLAKSICEDataAdapter
Get
 ' A provider is created only if none exists, and each property read fetches an adapter from the
 ' factory again.
 If DataAdapterFactory.Provider Is Nothing Then
   DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory()
 End If
 If DataAdapterFactory.Provider IsNot Nothing Then
   Return DataAdapterFactory.GetOLAKSICEDataAdapter()
 End If
 Return Nothing
End Get
End Property
<Category("Vallevan Work With "), _
Browsable(False)> Public Overridable ReadOnly Property DataView() As DataView
Get
 Return dv1
End Get
End Property

<DefaultValue(False), _
Category("Vallevan Work With ")> _
Public Overridable Property FillByPage() As Boolean
Get
 Return m_FillByPage
End Get
Set(ByVal Value As Boolean)
 m_FillByPage = Value
End Set
End Property

<DefaultValue(60), _
Category("Vallevan Work With ")> _
Public Overridable Property PageSize() As Integer
Get
 Return m_PageSize
End Get
Set(ByVal Value As Integer)
 m_PageSize = Value
End Set
End Property

<DefaultValue(False), _
Browsable(False)> Public Overridable ReadOnly Property GridLoading() As Boolean
Get
 Return m_GridLoading
End Get
End Property

<DefaultValue("Fill"), _
Category("Vallevan Work With "), _
TypeConverter(GetType(FillMethodsConverter))> Public Overridable Property FillMethod() As String
Get
 Return m_FillMethod
End Get
Set(ByVal Value As String)
 m_FillMethod = Value
End Set
End Property
<Category("Vallevan Work With ")> Public Overridable Property FillByIDGRUPEOLAKSICAIDGRUPEOLAKSICA() As Integer
Get
 Return m_FillByIDGRUPEOLAKSICAIDGRUPEOLAKSICA
End Get
Set(ByVal Value As Integer)
 m_FillByIDGRUPEOLAKSICAIDGRUPEOLAKSICA = Value
End Set
End Property
<Category("Vallevan Work With ")> Public Overridable Property FillByIDTIPOLAKSICEIDTIPOLAKSICE() As Integer
Get
 Return m_FillByIDTIPOLAKSICEIDTIPOLAKSICE
End Get
Set(ByVal Value As Integer)
 m_FillByIDTIPOLAKSICEIDTIPOLAKSICE = Value
End Set
End Property
#End Region
#Region "Databind methods"

Protected Overrides Sub InitLayout()
MyBase.InitLayout()
  ' In design mode nothing is loaded; at run time FillAtStartup decides whether the first Fill
  ' happens here.
  If Not Me.DesignMode Then Me.MyLoadData()
End Sub

Public Overridable Sub MyLoadData()
  If Me.FillAtStartup Then
    Fill()
  End If
End Sub

Public Overridable Sub Fill()
  ' Must come before m_GridLoading = True: PreFill captures CurrentRowIndex, which is -1 once the
  ' flag is set.
  PreFill()

  ' A full reload: old rows go, and m_StartRow restarts at 0 for later scroll paging.
  Me.dsOLAKSICEDataSet1.Clear()
m_StartRow = 0
  Me.Cursor = Cursors.WaitCursor
m_GridLoading = True

  ' Loads on the calling thread, as FillMethod and FillByPage say.
  FillDataThread(System.Threading.Thread.CurrentPrincipal)
End Sub
Private Sub FillDataThread(ByVal state As Object)

  ' Set current principal with state information
  Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)

  ' Reconstruct the selected filter and reload the data.
  Try
    ' Example: FillMethod "FillByIDGRUPEOLAKSICA" gives Substring(6) = "IDGRUPEOLAKSICA", so a
    ' paged load calls FillPageByIDGRUPEOLAKSICA from row 0 for PageSize rows, and an unpaged one
    ' calls FillByIDGRUPEOLAKSICA.
    If FillByPage Then
      If FillMethod = "Fill" Then
        Me.DataAdapter.FillPage(Me.dsOLAKSICEDataSet1, 0, PageSize)
      Else
        Dim m As MethodInfo = DataAdapter.GetType.GetMethod("FillPageBy" + FillMethod.Substring(6))
        InvokeFillByMethod(FillMethod, DataAdapter, Me.dsOLAKSICEDataSet1, m, 0, PageSize)
      End If
    Else
      If FillMethod = "Fill" Then
        Me.DataAdapter.Fill(Me.dsOLAKSICEDataSet1)
      Else
        Dim m As MethodInfo = DataAdapter.GetType.GetMethod(FillMethod)
        InvokeFillByMethod(FillMethod, DataAdapter, Me.dsOLAKSICEDataSet1, m)

      End If
    End If
    ' Do sync post thread binding processing
    Dim refreshDel As New MethodInvoker(AddressOf ResumeBindingPostThread)
    If Me.InvokeRequired Then
      Me.Invoke(refreshDel)
    Else
      ResumeBindingPostThread()
    End If
  Catch ex As Vallevan.Exception
    ' Other exception types are not caught; for Vallevan.Exception the grid is restored first,
    ' then the message appears.
    If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
    ShowMessage(ex.Message)
  End Try

End Sub
#End Region

Private Sub PreFill()
  ' Saves the root row's list index for ResumeBindingPostThread to reselect after the load.
  currentRow = CurrentRowIndex
  ' Each of these three calls is paired with one in ResumeBindingPostThread, undone in reverse
  ' order.
  Me.SuspendLayout()
  Me.BindingContext(Me.DataView).SuspendBinding()
  Me.BeginUpdate()
End Sub

Private Sub ResumeBindingPostThread()
  Me.Cursor = Cursors.Default
  ' The caption shows the view's row count after the load, with the count formatted in the
  ' invariant culture.
  Me.Text = "Osiguranja-Olakšice" & " : " & Me.DataView.Count.ToString(Globalization.CultureInfo.InvariantCulture) & " " & m_Resources.GetString("Rows")
  m_GridLoading = False
  Me.EndUpdate()
  Me.BindingContext(Me.DataView()).ResumeBinding()
  Me.ResumeLayout()
  ' Selection returns to the saved list index, not to a particular record; the If handles a lookup
  ' that returns no row.
  Me.ActiveRow = Me.Rows.GetRowWithListIndex(currentRow)
  If Me.ActiveRow IsNot Nothing Then
    Me.ActiveRow.Selected = True
  End If
End Sub

#Region "Scroll Page"
Public ReadOnly Property CurrentRowIndex() As Integer
  Get
    If Me.GridLoading Then
      Return -1
    End If
    If Me.ActiveRow IsNot Nothing Then
      Dim row As UltraGridRow = Me.ActiveRow
      ' Walks up to the row whose ListIndex indexes the view, stopping early if the parent is a
      ' GroupBy row; a child under root row 7 yields 7.
      While row.ParentRow IsNot Nothing AndAlso Not (TypeOf row.ParentRow Is UltraGridGroupByRow)
        row = row.ParentRow
      End While

      Return row.ListIndex
    End If
    Return -1
  End Get
End Property

''' <summary>
''' Start row of the latest scroll page; Fill sets it back to 0 and each scroll to the bottom adds
''' m_PageSize.
''' </summary>
Dim m_StartRow As Integer
Private currentRow As Integer
Private startRowThread As Integer


Public Overridable Sub Refill(ByVal startRow As Integer)
  PreFill()
  Me.Cursor = Cursors.WaitCursor
m_GridLoading = True
  startRowThread = startRow
  ' ReFillDataThread receives only the caller's principal, so the start row travels through
  ' startRowThread.
  ReFillDataThread(Thread.CurrentPrincipal)
End Sub

Private Sub ReFillDataThread(ByVal state As Object)

  ' Set current principal with state information
  Thread.CurrentPrincipal = CType(state, System.Security.Principal.IPrincipal)
  Try
    ' Nothing is loaded unless FillByPage is on, yet the grid is still suspended and resumed. The
    ' dataset is kept, so the page at startRowThread adds to the existing rows.
    If FillByPage Then
      If FillMethod = "Fill" Then
        Me.DataAdapter.FillPage(Me.dsOLAKSICEDataSet1, startRowThread, PageSize)
      Else
        Dim m As MethodInfo = DataAdapter.GetType.GetMethod("FillPageBy" + FillMethod.Substring(6))
        InvokeFillByMethod(FillMethod, DataAdapter, Me.dsOLAKSICEDataSet1, m, startRowThread, PageSize)
      End If
    End If

    ' Do sync post thread binding processing
    Dim refreshDel As New MethodInvoker(AddressOf ResumeBindingPostThread)
    ' ResumeBindingPostThread touches the control, so off the UI thread it has to run on the UI
    ' thread. Invoke blocks the caller until it has finished.
    If Me.InvokeRequired Then
      Me.Invoke(refreshDel)
    Else
      ResumeBindingPostThread()
    End If

  Catch ex As Vallevan.Exception
    If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
    ShowMessage(ex.Message)
  End Try
End Sub

Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As RowScrollRegionEventArgs)
  Dim row As UltraGridRow = Me.ActiveRowScrollRegion.FirstRow
  If Not (TypeOf row Is UltraGridGroupByRow) Then
    ' Stops a scroll raised while a load is in progress from starting another Refill.
    If GridLoading Then
      Return
    End If
    ' Bottom test: first row index 50 with 10 visible rows in a 60-row grid gives 60 >= 60, so the
    ' start moves to m_StartRow + m_PageSize and Refill loads from there.
    If row.Index + Me.ActiveRowScrollRegion.VisibleRows.Count >= Me.Rows.Count Then
      m_StartRow = m_StartRow + m_PageSize
      Refill(m_StartRow)
    End If
  End If
End Sub


#End Region
#End Region



End Class
