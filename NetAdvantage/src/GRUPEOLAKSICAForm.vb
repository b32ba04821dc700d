' Edits one "Grupe olakšica" record through a GRUPEOLAKSICAController whose Mode (Insert, Update
' or Delete) decides which toolbar tools Load builds and what confirming does. The form holds the
' controller and hands it to the embedded user control, which shows and checks the fields. On
' confirm, the control's Confirm runs first and then the controller's Update saves. Keyboard
' shortcuts and toolbar clicks both lead into Confirm or ConfirmAndNew. Because the constructor
' defaults to Insert, any other Mode, plus ForeignKeys and KeysRow, must be set on the controller
' before Load runs.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars
Imports System.Resources
Imports Vallevan
Imports ZalbeNex.BusinessFramework
Public Class GRUPEOLAKSICAForm

    ''' <summary>
    ''' Set in Load and used as the title of every message box ShowMessage opens.
    ''' </summary>
    Private m_FrameworkDescription As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Each new form starts with its own Insert-mode controller; a caller may replace it
        ' through the property or change its Mode before the form loads.
        m_GRUPEOLAKSICAController = New GRUPEOLAKSICAController
        m_GRUPEOLAKSICAController.Mode = VallevanMode.Insert

    End Sub

    Private m_GRUPEOLAKSICAController As GRUPEOLAKSICAController
    ''' <summary>
    ''' The setter only swaps the field; the user control keeps its own reference, so ConfirmAndNew
    ''' assigns both.
    ''' </summary>
    Public Property GRUPEOLAKSICAController() As GRUPEOLAKSICAController
        Get
            Return m_GRUPEOLAKSICAController
        End Get
        Set(ByVal Value As GRUPEOLAKSICAController)
            m_GRUPEOLAKSICAController = Value
        End Set
    End Property

    ''' <summary>
    ''' Supplies the captions for the toolbar tools, looked up by keys such as "captiondelete".
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    ''' <summary>
    ''' Load runs in a fixed order: title, mode-specific tools, loading of the existing record,
    ''' relation menus, then binding of the user control. The record is filled before LoadComponent
    ''' so the control shows loaded data; when filling fails, Return leaves the control unloaded.
    ''' </summary>
    Private Sub GRUPEOLAKSICAForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Text = " Grupe olakšica " + FormHelperClass.GetDescription(Me.GRUPEOLAKSICAController.ForeignKeys)
        m_FrameworkDescription = "Grupe olakšica"
        Dim confirmFormTool As ButtonTool
        ' The first tool of the "Main" toolbar is relabelled to match the mode instead of a new
        ' tool being created.
        Dim SaveTool As ButtonTool = CType(Me.ultraToolbarsManager1.Toolbars("Main").Tools(0), ButtonTool)
        If Me.GRUPEOLAKSICAController.Mode = VallevanMode.Delete Then
            ' In Delete mode the primary button becomes the delete action, which matches the
            ' Delete key handling in KeyDown.
            SaveTool.SharedProps.AppearancesSmall.Appearance.Image = 1
            SaveTool.SharedProps.Caption = "Delete - " + m_Resources.GetString("captiondelete")
            SaveTool.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
        Else
            SaveTool.SharedProps.Caption = "F3 - " + m_Resources.GetString("captionSaveAndClose")
            SaveTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")
            ' Save-and-new exists only in Insert mode, which matches KeyDown accepting Shift+F3
            ' only in Insert.
            If Me.GRUPEOLAKSICAController.Mode = VallevanMode.Insert Then
                Dim SaveAndNewTool As ButtonTool = New ButtonTool("SaveAndNew")
                Me.ultraToolbarsManager1.Tools.Add(SaveAndNewTool)
                SaveAndNewTool.SharedProps.Caption = "Shift+F3 - " + m_Resources.GetString("captionSaveAndNew")
                SaveAndNewTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
                SaveAndNewTool.SharedProps.AppearancesSmall.Appearance.Image = 5
                Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If
        End If


        ' The Close tool is added in every mode, under the key that ToolClick checks for.
        confirmFormTool = New ButtonTool("Close")
        Me.ultraToolbarsManager1.Tools.Add(confirmFormTool)
        confirmFormTool.SharedProps.Caption = "Esc - " + m_Resources.GetString("captionCloseweb")
        confirmFormTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
        confirmFormTool.SharedProps.AppearancesSmall.Appearance.Image = 1
        Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")


        If Me.GRUPEOLAKSICAController.Mode = VallevanMode.Update OrElse Me.GRUPEOLAKSICAController.Mode = VallevanMode.Delete Then
            Try
                ' Update and Delete load the existing group by its IDGRUPEOLAKSICA key. On a
                ' Vallevan.Exception the message is shown and the form closes.
                Me.GRUPEOLAKSICAController.Fill(CInt(Me.GRUPEOLAKSICAController.KeysRow("IDGRUPEOLAKSICA")))
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Me.DialogResult = DialogResult.Cancel
                Return
            End Try
        End If
        ' The relation menus act on row 0 of the GRUPEOLAKSICA table, which is filled only for
        ' Update and Delete; Delete mode gets no such menus.
        If Me.GRUPEOLAKSICAController.Mode = VallevanMode.Update Then AddRelations()
        GRUPEOLAKSICAFormUserControl1.GRUPEOLAKSICAController = Me.GRUPEOLAKSICAController


        GRUPEOLAKSICAFormUserControl1.LoadComponent()
    End Sub

    ''' <summary>
    ''' Checks the required fields unless told to skip, then saves through ConfirmForm. On success
    ''' it either closes the form or resumes binding so the form stays open on the saved record. For
    ''' example, Confirm(True, True) from the Delete key skips the field check and closes after
    ''' deleting.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        If Not bezProvjereObveznihPolja AndAlso Not GRUPEOLAKSICAFormUserControl1.ProvjeraObveznihPolja() Then Return

        If ConfirmForm() Then
            If closeForm Then
                Me.Close()
            Else
                GRUPEOLAKSICAFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a successful save, a fresh Insert controller takes over. It keeps the same
    ''' ForeignKeys, so the next record is entered under the same parent and the title stays
    ''' correct. The old controller is dropped.
    ''' </summary>
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        If Not bezProvjereObveznihPolja AndAlso Not GRUPEOLAKSICAFormUserControl1.ProvjeraObveznihPolja() Then Return

        If ConfirmForm() Then
            Dim newGRUPEOLAKSICAController As GRUPEOLAKSICAController = New GRUPEOLAKSICAController
            newGRUPEOLAKSICAController.Mode = VallevanMode.Insert
            newGRUPEOLAKSICAController.ForeignKeys = Me.GRUPEOLAKSICAController.ForeignKeys

            ' The helper gets both DataSets before rebinding, so whatever it copies is already in
            ' place when LoadComponent runs.
            FormHelperClass.CopyAddColumnExtendedProperty(Me.GRUPEOLAKSICAController.DataSet, newGRUPEOLAKSICAController.DataSet)

            Me.GRUPEOLAKSICAController = newGRUPEOLAKSICAController
            GRUPEOLAKSICAFormUserControl1.GRUPEOLAKSICAController = Me.GRUPEOLAKSICAController
            GRUPEOLAKSICAFormUserControl1.LoadComponent()

        End If
    End Sub

    ''' <summary>
    ''' Returns True only when both the user control's Confirm and the controller's Update succeed.
    ''' Focus moves to the fill panel first, away from whichever field editor held it.
    ''' </summary>
    Private Function ConfirmForm() As Boolean
        Form_Fill_Panel.Focus()

        If GRUPEOLAKSICAFormUserControl1.Confirm() Then
            Try
                ' On a Vallevan.Exception the form reports False and stays open with its data.
                Me.GRUPEOLAKSICAController.Update()
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Return False
            End Try
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' F3 and Delete act only with no modifier keys (Modifiers = 0), so Ctrl+F3 or Shift+Delete do
    ''' nothing. Shift+F3 is honoured only in Insert mode.
    ''' </summary>
    Private Sub GRUPEOLAKSICAForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F3
                If e.Modifiers = 0 Then
                    Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.GRUPEOLAKSICAController.Mode = VallevanMode.Insert Then
                    ConfirmAndNew()
                End If
            Case Keys.Delete
                If Me.GRUPEOLAKSICAController.Mode = VallevanMode.Delete AndAlso e.Modifiers = 0 Then
                    ' Deleting skips the required-field check, since the fields are not being
                    ' saved.
                    Confirm(True, True)
                End If
            ' Escape closes without any save or prompt.
            Case Keys.Escape
                Me.Visible = False
                Me.Close()
        End Select
    End Sub

#Region " Toolbar clicks "

    ''' <summary>
    ''' Tool keys here must match the keys given when the tools were created in Load and
    ''' AddRelations.
    ''' </summary>
    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ultraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Close"
                Me.Close()
            Case "Save and Close"
                ' In Delete mode this button skips the required-field check, the same as the
                ' Delete key.
                Confirm(True, Me.GRUPEOLAKSICAController.Mode = VallevanMode.Delete)
            Case "Save"
                Confirm(False)
            Case "SaveAndNew"
                ConfirmAndNew()
            Case "New"
                ' Clicking the New or View menu tool itself opens its dropdown.
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim menu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    menu.ShowPopup()
                End If
            Case "View"
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim menu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    menu.ShowPopup()
                End If
            Case "OLAKSICE"
                ' Adds a related OLAKSICE record for the group loaded in row 0.
                Me.GRUPEOLAKSICAController.AddOLAKSICE(Me.GRUPEOLAKSICAController.GRUPEOLAKSICADataSet.GRUPEOLAKSICA(0))
            Case "ViewOLAKSICE"
                ' Opens a modal list of OLAKSICE restricted to this group through
                ' FillByIDGRUPEOLAKSICA with row 0, and disposes it once closed.
                Dim frm As New OLAKSICEWorkWith
                frm.WorkWithController.FillByMethod = "FillByIDGRUPEOLAKSICA"
                frm.WorkWithController.FillByRow = Me.GRUPEOLAKSICAController.GRUPEOLAKSICADataSet.GRUPEOLAKSICA(0)
                frm.WorkWithController.AddTasks = True
                frm.ShowDialog()
                frm.Dispose()
        End Select
    End Sub

#End Region


    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Builds two popup menus, New and View, each holding one OLAKSICE tool. Every tool is first
    ''' registered in the manager's Tools collection and only then placed on the toolbar by key or
    ''' added to its menu.
    ''' </summary>
    Private Sub AddRelations()

        Dim toolbar As UltraToolbar = Me.ultraToolbarsManager1.Toolbars("Main")
        Dim newMenu As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim viewMenu As Infragistics.Win.UltraWinToolbars.PopupMenuTool

        newMenu = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("New")
        newMenu.DropDownArrowStyle = DropDownArrowStyle.Standard
        newMenu.SharedProps.Caption = m_Resources.GetString("captionNew")
        newMenu.SharedProps.CustomizerCaption = m_Resources.GetString("captionNew")
        newMenu.SharedProps.AppearancesSmall.Appearance.Image = 2
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {newMenu})
        toolbar.Tools.AddTool("New")

        Dim NewOLAKSICETool As ButtonTool = New ButtonTool("OLAKSICE")
        NewOLAKSICETool.SharedProps.Caption = "OLAKSICE"
        NewOLAKSICETool.SharedProps.CustomizerCaption = "OLAKSICE"
        NewOLAKSICETool.SharedProps.AppearancesSmall.Appearance.Image = 3
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {NewOLAKSICETool})
        newMenu.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {NewOLAKSICETool})

        viewMenu = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
        viewMenu.DropDownArrowStyle = DropDownArrowStyle.Standard
        viewMenu.SharedProps.Caption = m_Resources.GetString("captionView")
        viewMenu.SharedProps.CustomizerCaption = m_Resources.GetString("captionView")
        viewMenu.SharedProps.AppearancesSmall.Appearance.Image = 4
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {viewMenu})
        toolbar.Tools.AddTool("View")

        Dim ViewOLAKSICETool As ButtonTool = New ButtonTool("ViewOLAKSICE")
        ViewOLAKSICETool.SharedProps.Caption = "OLAKSICE"
        ViewOLAKSICETool.SharedProps.CustomizerCaption = "OLAKSICE"
        ViewOLAKSICETool.SharedProps.AppearancesSmall.Appearance.Image = 3
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ViewOLAKSICETool})
        viewMenu.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ViewOLAKSICETool})

    End Sub

End Class
