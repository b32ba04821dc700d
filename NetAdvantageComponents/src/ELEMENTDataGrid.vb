' Shows rows of the ELEMENT table in an Infragistics grid and loads them through an adapter from
' ZalbeNex.DataAdapterFactory. Fill and Refill wrap an adapter call between PreFill and
' ResumeBindingPostThread. PreFill records the active row and suspends layout, binding and
' painting. ResumeBindingPostThread restores them, updates the caption and reselects the row.
' m_GridLoading marks the load in between, and the scroll handler uses it to decide whether to
' request the next page, advancing m_StartRow by m_PageSize each time.
Imports ZalbeNex
Imports System.ComponentModel
Imports System.Reflection
Imports System.Resources
Imports System.Threading
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Vallevan.Resources

''' <summary>
''' Grid bound through dv1 to the ELEMENT table of its own dataset. Fill loads by FillMethod on the
''' calling thread. Scrolling near the end calls Refill for the next page on the calling thread too.
''' </summary>
Public Class ELEMENTDataGrid

    Inherits VallevanDataGrid

    Private dsELEMENTDataSet1 As ZalbeNex.ELEMENTDataSet

    Private dv1 As DataView
    
    ''' <summary>
    ''' Either "Fill" or one of the "FillBy..." names. Paged loads rebuild it as "FillPageBy" plus
    ''' the text after the first six characters.
    ''' </summary>
    Private m_FillMethod As String = "Fill"

    Private m_FillByIDVRSTAELEMENTAIDVRSTAELEMENTA As Integer
    Private m_FillByIDOSNOVAOSIGURANJAIDOSNOVAOSIGURANJA As String

    Private m_FillByPage As Boolean = False
    Private m_PageSize As Integer = 60

    ''' <summary>
    ''' Offset of the last requested page. It is reset to 0 by Fill and grows by m_PageSize on each
    ''' scroll trigger.
    ''' </summary>
    Private m_StartRow As Integer
    

    ''' <summary>
    ''' Set while a load is between PreFill and ResumeBindingPostThread; CurrentRowIndex and the
    ''' scroll handler check it.
    ''' </summary>
    Private m_GridLoading As Boolean
    Private m_Resources As ResourceManager = ResourcesManager.Instance

    Public Sub New()
        MyBase.New()
        dsELEMENTDataSet1 = New ZalbeNex.ELEMENTDataSet()
        dv1 = New DataView()
        dv1.Table = dsELEMENTDataSet1.ELEMENT
        Me.DataSource = dv1
        ' Names offered as standard values for FillMethod. Each must be "Fill" or a name the load
        ' methods can dispatch on.
        myFillMethods = New TypeConverter.StandardValuesCollection(New String() {"Fill", "FillByIDVRSTAELEMENTA", "FillByIDOSNOVAOSIGURANJA"})
        AddHandler Me.AfterRowRegionScroll, AddressOf Grid_AfterRowRegionScroll
    End Sub

    <Category("Vallevan Work With "), Browsable(False)> _
       Public Overridable Property DataSet() As ZalbeNex.ELEMENTDataSet
        Get
            Return dsELEMENTDataSet1
        End Get
        Set(ByVal value As ZalbeNex.ELEMENTDataSet)
            ' Only the field changes; dv1 keeps the table of the dataset built in New, while loads
            ' and Clear use the new dataset.
            dsELEMENTDataSet1 = value
        End Set
    End Property

    <Category("Vallevan Work With "), Browsable(False)> _
    Public Overridable ReadOnly Property DataAdapter() As ZalbeNex.IELEMENTDataAdapter
        Get
            If ZalbeNex.DataAdapterFactory.Provider Is Nothing Then
                ' The first read with no provider set installs a SimpleDataAdapterFactory.
                ZalbeNex.DataAdapterFactory.Provider = New ZalbeNex.SimpleDataAdapterFactory()
            End If
            If Not ZalbeNex.DataAdapterFactory.Provider Is Nothing Then
                ' The factory's ELEMENT adapter is returned as is; no date is copied to it.
                Return ZalbeNex.DataAdapterFactory.GetELEMENTDataAdapter()
            End If
            Return Nothing
        End Get
    End Property


    <Browsable(False), Category("Vallevan Work With ")> _
        Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return dv1
        End Get
    End Property


    <DefaultValue(False), Category("Vallevan Work With ")> _
            Public Overridable Property FillByPage() As Boolean
        Get
            Return m_FillByPage
        End Get
        Set(ByVal Value As Boolean)
            m_FillByPage = Value
        End Set
    End Property

    <DefaultValue(60), Category("Vallevan Work With ")> _
        Public Overridable Property PageSize() As Integer
        Get
            Return m_PageSize
        End Get
        Set(ByVal Value As Integer)
            m_PageSize = Value
        End Set
    End Property


    <Browsable(False), DefaultValue(False)> _
    Public Overridable ReadOnly Property GridLoading() As Boolean
        Get
            Return m_GridLoading
        End Get
    End Property


    <TypeConverter(GetType(FillMethodsConverter)), Category("Vallevan Work With "), DefaultValue("Fill")> _
        Public Overridable Property FillMethod() As String
        Get
            Return m_FillMethod
        End Get
        Set(ByVal Value As String)
            m_FillMethod = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
        Public Overridable Property FillByIDVRSTAELEMENTAIDVRSTAELEMENTA() As Integer
        Get
            Return m_FillByIDVRSTAELEMENTAIDVRSTAELEMENTA
        End Get
        Set(ByVal Value As Integer)
            m_FillByIDVRSTAELEMENTAIDVRSTAELEMENTA = Value
        End Set
    End Property

    <Category("Vallevan Work With ")> _
    Public Overridable Property FillByIDOSNOVAOSIGURANJAIDOSNOVAOSIGURANJA() As String
        Get
            Return m_FillByIDOSNOVAOSIGURANJAIDOSNOVAOSIGURANJA
        End Get
        Set(ByVal Value As String)
            m_FillByIDOSNOVAOSIGURANJAIDOSNOVAOSIGURANJA = Value
        End Set
    End Property
    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()
        ' The startup load is skipped in design mode and otherwise depends on FillAtStartup.
        If Not Me.DesignMode Then
            MyLoadData()
        End If
    End Sub
    Public Overridable Sub MyLoadData()
        If FillAtStartup Then
            Fill()
        End If
    End Sub

    Public Overridable Sub Fill()
        ' Must come before m_GridLoading is set, since CurrentRowIndex returns -1 during a load
        ' and PreFill would record no row.
        PreFill()
        ' Clears all rows and resets the page offset, so a full load replaces what Refill added.
        dsELEMENTDataSet1.Clear()
        m_StartRow = 0
        Me.Cursor = Cursors.WaitCursor
        m_GridLoading = True
        
        FillDataThread(System.Threading.Thread.CurrentPrincipal)
    End Sub


  

    Private Sub FillDataThread(ByVal state As Object)
        ' Installs the caller's principal, passed as state, on the calling thread.
        Thread.CurrentPrincipal = state
        Try
            If Me.FillByPage Then
                If Me.FillMethod = "Fill" Then
                    DataAdapter.FillPage(dsELEMENTDataSet1, 0, PageSize)
                Else
                    ' With FillMethod "FillByIDOSNOVAOSIGURANJA", Substring(6) drops "FillBy" and
                    ' the lookup is for "FillPageByIDOSNOVAOSIGURANJA".
                    Dim information As MethodInfo =DataAdapter.GetType.GetMethod("FillPageBy" & Me.FillMethod.Substring(6))
                    Me.InvokeFillByMethod(Me.FillMethod, DataAdapter, dsELEMENTDataSet1, information, 0, PageSize)

                End If
            Else
                If Me.FillMethod = "Fill" Then
                    DataAdapter.Fill(dsELEMENTDataSet1)
                Else
                    Dim information As MethodInfo =DataAdapter.GetType.GetMethod(Me.FillMethod)
                    Me.InvokeFillByMethod(Me.FillMethod, DataAdapter, dsELEMENTDataSet1, information)
                End If
            End If
            ' ResumeBindingPostThread changes the control, so it is marshalled with Invoke only
            ' when the current thread is not the control's thread.
            Dim invoker As New MethodInvoker(AddressOf ResumeBindingPostThread)
            If Me.InvokeRequired Then
                Me.Invoke(invoker)
            Else
                ResumeBindingPostThread()
            End If
        Catch dexp As Vallevan.Exception
            ' Handles only Vallevan.Exception, resuming the grid before showing the message. Other
            ' exceptions skip ResumeBindingPostThread and leave GridLoading True.
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            Me.ShowMessage(dexp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Records the active row's list index, then suspends layout, the binding of dv1 and grid
    ''' painting, in the order ResumeBindingPostThread undoes them.
    ''' </summary>
    Private Sub PreFill()
        currentRow = CurrentRowIndex
        Me.SuspendLayout()

        Me.BindingContext(DataView).SuspendBinding()
        Me.BeginUpdate()
    End Sub

    Private Sub ResumeBindingPostThread()
        Cursor = Cursors.Default
        ' For example, 60 rows in the view give "Elementi : 60 " followed by the localized "Rows"
        ' text.
        Me.Text = "Elementi : " & DataView.Count.ToString(System.Globalization.CultureInfo.InvariantCulture) & " " & m_Resources.GetString("Rows")

        m_GridLoading = False
        Me.EndUpdate()

        Me.BindingContext(DataView).ResumeBinding()
        Me.ResumeLayout()

        ' Selects again the row at the list index recorded by PreFill, if such a row exists.
        ActiveRow = Rows.GetRowWithListIndex(currentRow)
        If Not ActiveRow Is Nothing Then
            ActiveRow.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' For a child-band row, walks up to the top-level row or the row just below a group-by row and
    ''' returns that row's ListIndex. Returns -1 during a load or with no active row.
    ''' </summary>
    Public ReadOnly Property CurrentRowIndex() As Integer
        Get
            If GridLoading Then
                Return -1
            End If
            If Not Me.ActiveRow Is Nothing Then
                Dim row1 As UltraGridRow = Me.ActiveRow
                While Not (row1.ParentRow Is Nothing) AndAlso Not TypeOf (row1.ParentRow) Is UltraGridGroupByRow
                    row1 = row1.ParentRow
                End While
                Return row1.ListIndex
            End If
            Return -1
        End Get
    End Property
    Dim currentRow As Integer
    Dim startRowThread As Integer

    ''' <summary>
    ''' Unlike Fill, the dataset is not cleared, so the page at startRow is loaded next to rows
    ''' already present.
    ''' </summary>
    Public Overridable Sub Refill(ByVal startRow As Integer)
        PreFill()
        Me.Cursor = Cursors.WaitCursor
        m_GridLoading = True

        startRowThread = startRow
        ReFillDataThread(Thread.CurrentPrincipal)

    End Sub

    Private Sub ReFillDataThread(ByVal state As Object)
        Thread.CurrentPrincipal = state
        Try
            ' Nothing is loaded when FillByPage is False, yet the grid is still resumed and the
            ' caption refreshed.
            If Me.FillByPage Then
                If Me.FillMethod = "Fill" Then
                    DataAdapter.FillPage(dsELEMENTDataSet1, startRowThread, PageSize)
                Else
                    Dim information As MethodInfo = DataAdapter.GetType.GetMethod("FillPageBy" & Me.FillMethod.Substring(6))
                    Me.InvokeFillByMethod(Me.FillMethod, DataAdapter, dsELEMENTDataSet1, information, startRowThread, PageSize)

                End If
            End If
            Dim invoker As New MethodInvoker(AddressOf ResumeBindingPostThread)
            If Me.InvokeRequired Then
                Me.Invoke(invoker)
            Else
                ResumeBindingPostThread()
            End If
        Catch dexp As Vallevan.Exception
            If Me.InvokeRequired Then Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf ResumeBindingPostThread)) Else ResumeBindingPostThread()
            Me.ShowMessage(dexp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Requests the next page once the scroll region reaches the end. For example, with 60 rows
    ''' loaded, the first visible row at index 50 and 10 rows visible, 50 + 10 &gt;= 60 triggers
    ''' Refill(60).
    ''' </summary>
    Private Sub Grid_AfterRowRegionScroll(ByVal sender As Object, ByVal e As RowScrollRegionEventArgs)
        Dim FirstRow As UltraGridRow = Me.ActiveRowScrollRegion.FirstRow
        If Not (TypeOf (FirstRow) Is UltraGridGroupByRow) Then
            ' Events raised while a load runs are ignored, so a page is not requested twice.
            If GridLoading Then
                Return
            End If

            If ((FirstRow.Index + (Me.ActiveRowScrollRegion.VisibleRows).Count) >= Me.Rows.Count) Then
                m_StartRow = m_StartRow + m_PageSize
                Refill(m_StartRow)
            End If
        End If

    End Sub

End Class
