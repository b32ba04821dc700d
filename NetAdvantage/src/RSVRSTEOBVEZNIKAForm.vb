' Hosts an editor for one RSVRSTEOBVEZNIKA record and builds its toolbar at load time according to
' the controller's mode. The form owns an RSVRSTEOBVEZNIKAController, in insert mode by default,
' which callers may replace before the form loads. On load, update and delete modes first fill the
' record by key, and then the controller is handed to the embedded user control. Saves start from
' a key press or a toolbar click and pass through Confirm or ConfirmAndNew into ConfirmForm, which
' lets the user control accept the edit and then calls the controller's Update. In update mode,
' extra menus let the user add or list related RSMA records.
Option Explicit On
Option Strict On

Imports NetAdvantage.Controls

Partial Public Class RSVRSTEOBVEZNIKAForm

    ''' <summary>
    ''' Used as the message box caption in ShowMessage. It is only set in Load, so it is Nothing
    ''' before the form loads.
    ''' </summary>
    Private m_FrameworkDescription As String

    Private m_RSVRSTEOBVEZNIKAController As RSVRSTEOBVEZNIKAController

    ''' <summary>
    ''' A shared resource manager that supplies the localized captions, under keys such as
    ''' captiondelete and captionSaveAndClose.
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    ''' <summary>
    ''' The form starts in insert mode. To edit or delete a record, a caller assigns a controller
    ''' with another Mode and KeysRow before the form is shown.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        m_RSVRSTEOBVEZNIKAController = New RSVRSTEOBVEZNIKAController
        m_RSVRSTEOBVEZNIKAController.Mode = VallevanMode.Insert

    End Sub

    Public Property RSVRSTEOBVEZNIKAController() As RSVRSTEOBVEZNIKAController
        Get
            Return m_RSVRSTEOBVEZNIKAController
        End Get
        Set(ByVal value As RSVRSTEOBVEZNIKAController)
            m_RSVRSTEOBVEZNIKAController = value
        End Set
    End Property

    ''' <summary>
    ''' The steps run in order: toolbar captions, then the fill for update or delete, then the
    ''' relation menus, and last the user control. The user control therefore receives a controller
    ''' that already holds the loaded record.
    ''' </summary>
    Private Sub RSVRSTEOBVEZNIKAForm_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Text = " R-Sm - Vrste obveznika " & FormHelperClass.GetDescription(RSVRSTEOBVEZNIKAController.ForeignKeys)

        Me.m_FrameworkDescription = "R-Sm - Vrste obveznika"

        ' The first tool on the "Main" toolbar is taken as the save-and-close button, and only its
        ' caption and image are changed to suit the mode.
        Dim SaveAndCloseTool As Infragistics.Win.UltraWinToolbars.ButtonTool = CType(Me.ultraToolbarsManager1.Toolbars("Main").Tools(0), Infragistics.Win.UltraWinToolbars.ButtonTool)
        If RSVRSTEOBVEZNIKAController.Mode = VallevanMode.Delete Then
            SaveAndCloseTool.SharedProps.AppearancesSmall.Appearance.Image = 1
            SaveAndCloseTool.SharedProps.Caption = "Delete" & " - " & m_Resources.GetString("captiondelete")
            SaveAndCloseTool.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
        Else
            SaveAndCloseTool.SharedProps.Caption = "F3 - " & m_Resources.GetString("captionSaveAndClose")
            SaveAndCloseTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")

            ' The save-and-new button is created only in insert mode. The Shift+F3 handler checks
            ' the same mode, so update and delete never start a new record.
            If RSVRSTEOBVEZNIKAController.Mode = VallevanMode.Insert Then
                Dim SaveAndNewTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAndNew")
                Me.ultraToolbarsManager1.Tools.Add(SaveAndNewTool)
                SaveAndNewTool.SharedProps.Caption = "Shift+F3 - " & m_Resources.GetString("captionSaveAndNew")
                SaveAndNewTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
                SaveAndNewTool.SharedProps.AppearancesSmall.Appearance.Image = 5
                Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If
        End If

        ' Every mode gets a Close button, keyed "Close" so that the ToolClick handler can
        ' recognize it.
        Dim closeTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Me.ultraToolbarsManager1.Tools.Add(closeTool)
        closeTool.SharedProps.Caption = "Esc - " & m_Resources.GetString("captionCloseweb")
        closeTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
        closeTool.SharedProps.AppearancesSmall.Appearance.Image = 1
        Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

        If RSVRSTEOBVEZNIKAController.Mode = VallevanMode.Update OrElse _
           RSVRSTEOBVEZNIKAController.Mode = VallevanMode.Delete Then

            Try
                ' The record is loaded by its IDRSVRSTEOBVEZNIKA key, cast to String. If
                ' Vallevan reports an error, the message is shown and the form is closed.
                RSVRSTEOBVEZNIKAController.Fill(CType(RSVRSTEOBVEZNIKAController.KeysRow("IDRSVRSTEOBVEZNIKA"), String))
            Catch ex As Vallevan.Exception
                ' When the fill fails, the message is shown and DialogResult is set to Cancel. If
                ' the form was opened with ShowDialog, this closes it. Return skips loading the
                ' user control.
                ShowMessage(ex.Message)
                Me.DialogResult = DialogResult.Cancel
                Return
            End Try
        End If
        ' The relation menus act on row 0 of the loaded data set, so they are added only in update
        ' mode, after Fill has loaded the stored record.
        If RSVRSTEOBVEZNIKAController.Mode = VallevanMode.Update Then AddRelations()

        RSVRSTEOBVEZNIKAFormUserControl1.RSVRSTEOBVEZNIKAController = RSVRSTEOBVEZNIKAController
        RSVRSTEOBVEZNIKAFormUserControl1.LoadComponent()
    End Sub

    ''' <summary>
    ''' The mandatory-field check runs unless bezProvjereObveznihPolja is True. The delete paths
    ''' pass True, so a delete is never blocked by empty fields.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If bezProvjereObveznihPolja = False AndAlso RSVRSTEOBVEZNIKAFormUserControl1.ProvjeraObveznihPolja = False Then Exit Sub

        If ConfirmForm() = True Then
            If closeForm Then
                Me.Close()
            Else
                ' When the form stays open after a save, the user control's binding is resumed so
                ' that editing can go on.
                RSVRSTEOBVEZNIKAFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a save succeeds, the form switches to a fresh insert-mode controller. It keeps the
    ''' same foreign keys, so the new record is linked to the same parent.
    ''' </summary>
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If bezProvjereObveznihPolja = False AndAlso RSVRSTEOBVEZNIKAFormUserControl1.ProvjeraObveznihPolja = False Then Exit Sub

        If ConfirmForm() = True Then
            Dim moduleController As New RSVRSTEOBVEZNIKAController
            moduleController.Mode = VallevanMode.Insert

            moduleController.ForeignKeys = RSVRSTEOBVEZNIKAController.ForeignKeys

            ' Extended column properties are copied from the old data set to the new one, so the
            ' new data set carries the same column settings when the user control reloads.
            FormHelperClass.CopyAddColumnExtendedProperty(RSVRSTEOBVEZNIKAController.DataSet, moduleController.DataSet)

            ' The property setter replaces the form's controller, so later saves and key handling
            ' use the new insert-mode controller.
            RSVRSTEOBVEZNIKAController = moduleController

            RSVRSTEOBVEZNIKAFormUserControl1.RSVRSTEOBVEZNIKAController = RSVRSTEOBVEZNIKAController
            RSVRSTEOBVEZNIKAFormUserControl1.LoadComponent()
        End If
    End Sub

    Private Function ConfirmForm() As Boolean
        ' Moving focus to the panel lets WinForms validate the control being edited before the
        ' user control's Confirm reads its values.
        Me.Form_Fill_Panel.Focus()

        ' Update is called only when the user control's Confirm returns True. A False result from
        ' either step means the caller keeps the form open.
        If RSVRSTEOBVEZNIKAFormUserControl1.Confirm = True Then
            Try
                ' Only Vallevan.Exception is shown and turned into False. Any other exception
                ' propagates to the caller.
                RSVRSTEOBVEZNIKAController.Update()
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
    ''' Plain F3 saves and closes, and Shift+F3 saves and starts a new record. Delete confirms only
    ''' in delete mode, and Escape closes without saving.
    ''' </summary>
    Private Sub RSVRSTEOBVEZNIKAForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F3
                If e.Modifiers = Keys.None Then
                    Me.Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso RSVRSTEOBVEZNIKAController.Mode = VallevanMode.Insert Then
                    Me.ConfirmAndNew()
                End If

            Case Keys.Delete
                If RSVRSTEOBVEZNIKAController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then
                        ' In delete mode the Delete key confirms without the mandatory-field
                        ' check, just like the toolbar delete button.
                        Me.Confirm(True, True)
                    End If
                End If

            Case Keys.Escape
                ' The form is hidden before Close, so it vanishes at once.
                Me.Visible = False
                Me.Close()
        End Select
    End Sub

    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Select Case e.Tool.Key
            Case "Close"
                Me.Close()

            Case "Save and Close"
                ' The second argument is True only in delete mode, which skips the mandatory-field
                ' check for deletions.
                Confirm(True, Me.RSVRSTEOBVEZNIKAController.Mode = VallevanMode.Delete)

            Case "Save"
                Confirm(False)

            Case "SaveAndNew"
                ConfirmAndNew()

            Case "New"
                ' The New and View menus are popup tools, so a click on their segmented button
                ' opens the drop-down list.
                If TypeOf (e.Tool) Is Infragistics.Win.UltraWinToolbars.PopupMenuTool = True Then
                    Dim projektnaMenuTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    projektnaMenuTool.ShowPopup()
                End If

            Case "View"
                If TypeOf (e.Tool) Is Infragistics.Win.UltraWinToolbars.PopupMenuTool = True Then
                    Dim projektnaMenuTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    projektnaMenuTool.ShowPopup()
                End If

            Case "RSMA"
                ' Row 0 of the data set is the record loaded in update mode. The RSMA button
                ' exists only in that mode.
                Me.RSVRSTEOBVEZNIKAController.AddRSMA( _
                 Me.RSVRSTEOBVEZNIKAController.RSVRSTEOBVEZNIKADataSet.RSVRSTEOBVEZNIKA(0))

            Case "ViewRSMA"
                Dim workWith As New RSMAWorkWith()
                workWith.WorkWithController.FillByMethod = "FillByIDRSVRSTEOBVEZNIKA"
                workWith.WorkWithController.FillByRow = _
                 Me.RSVRSTEOBVEZNIKAController.RSVRSTEOBVEZNIKADataSet.RSVRSTEOBVEZNIKA(0)
                workWith.WorkWithController.AddTasks = True
                workWith.ShowDialog()
                ' ShowDialog does not dispose the form it shows, so the list window is disposed
                ' here once it closes.
                workWith.Dispose()
        End Select
    End Sub

    ''' <summary>
    ''' Every message uses the Information icon and an OK button, with the form's description as the
    ''' caption.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Each tool is first registered with the toolbar manager and then placed, by key, on the main
    ''' toolbar or inside a popup. The ToolClick handler relies on the keys "New", "RSMA", "View"
    ''' and "ViewRSMA".
    ''' </summary>
    Private Sub AddRelations()
        Dim mainToolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = Me.ultraToolbarsManager1.Toolbars("Main")

        'New

        Dim newTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("New")
        newTool.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        newTool.SharedProps.Caption = m_Resources.GetString("captionNew")
        newTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionNew")
        newTool.SharedProps.AppearancesSmall.Appearance.Image = 2
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {newTool})
        mainToolbar.Tools.AddTool("New")

        'RSMA

        Dim rsmaButtonTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RSMA")
        rsmaButtonTool.SharedProps.Caption = "RSMA"
        rsmaButtonTool.SharedProps.CustomizerCaption = "RSMA"
        rsmaButtonTool.SharedProps.AppearancesSmall.Appearance.Image = 3

        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {rsmaButtonTool})

        ' The same RSMA button instance that was registered with the manager is added to the New
        ' popup, so a click on it reports the key "RSMA".
        newTool.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {rsmaButtonTool})

        'View

        Dim ojRelationsTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
        ojRelationsTool.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        ojRelationsTool.SharedProps.Caption = m_Resources.GetString("captionView")
        ojRelationsTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionView")
        ojRelationsTool.SharedProps.AppearancesSmall.Appearance.Image = 4
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ojRelationsTool})
        mainToolbar.Tools.AddTool("View")

        Dim viewRsmaButtonTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewRSMA")
        viewRsmaButtonTool.SharedProps.Caption = "RSMA"
        viewRsmaButtonTool.SharedProps.CustomizerCaption = "RSMA"
        viewRsmaButtonTool.SharedProps.AppearancesSmall.Appearance.Image = 3
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {viewRsmaButtonTool})
        ' The ViewRSMA button opens the RSMA list filtered by the current record. It reuses image
        ' 3, like the RSMA add button.
        ojRelationsTool.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {viewRsmaButtonTool})

    End Sub
End Class
