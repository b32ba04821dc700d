' Edits one BANKE record in a form whose behaviour depends on the controller's Mode: Insert by
' default, or Update or Delete if the caller changes it before the form loads. On load the form
' builds mode-specific toolbar buttons with captions from the resource manager. For Update and
' Delete it fetches the record by its IDBANKE key, then hands the controller to the embedded user
' control. Shortcut keys and toolbar clicks both lead to Confirm or ConfirmAndNew. These run the
' user control's ProvjeraObveznihPolja check and then ConfirmForm, which persists through the
' controller's Update. In Update mode, extra popup menus let the user add or view related RADNIK
' rows.
Option Strict On
Option Explicit On

Imports System.Resources
Imports Vallevan.Resources

Public Class BANKEForm

    ''' <summary>
    ''' Title for ShowMessage boxes. It is only assigned in Load, so messages raised before then get
    ''' no such title.
    ''' </summary>
    Private m_FrameworkDescription As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Me.m_BANKEController = New BANKEController
        ' Load reads Mode to build the toolbar and decide whether to fetch data, so a caller
        ' wanting Update or Delete must set it, or replace the controller, before the form loads.
        Me.m_BANKEController.Mode = VallevanMode.Insert
    End Sub

    Private m_BANKEController As BANKEController

    ''' <summary>
    ''' ConfirmAndNew uses this setter to swap in a fresh controller. The user control keeps its own
    ''' reference, so that reference is reassigned separately wherever the controller changes.
    ''' </summary>
    Public Property BANKEController() As BANKEController
        Get
            Return m_BANKEController
        End Get
        Set(ByVal Value As BANKEController)
            Me.m_BANKEController = Value
        End Set
    End Property

#Region " Methods "
    Private Sub BANKEForm_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Text = " Banke " & FormHelperClass.GetDescription(Me.BANKEController.ForeignKeys)

        Me.m_FrameworkDescription = "Banke"

        ' Delete or SaveAndClose
        Dim TSaveAndCloseTool As Infragistics.Win.UltraWinToolbars.ButtonTool

        ' Relies on the designer's Main toolbar holding the save-and-close button at index 0. Only
        ' its caption and icon are rewritten here.
        TSaveAndCloseTool = CType(Me.ultraToolbarsManager1.Toolbars("Main").Tools(0), Infragistics.Win.UltraWinToolbars.ButtonTool)

        If Me.BANKEController.Mode = VallevanMode.Delete Then
            ' In Delete mode the save button becomes the delete action and reuses image 1, the
            ' same icon as Close.
            TSaveAndCloseTool.SharedProps.AppearancesSmall.Appearance.Image = 1
            TSaveAndCloseTool.SharedProps.Caption = "Delete - " & Me.m_Resources.GetString("captiondelete")
            TSaveAndCloseTool.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captiondelete")
        Else
            TSaveAndCloseTool.SharedProps.Caption = "F3 - " & Me.m_Resources.GetString("captionSaveAndClose")
            TSaveAndCloseTool.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captionSaveAndClose")
            ' SaveAndNew exists only in Insert mode, matching the Shift+F3 condition in
            ' BANKEForm_KeyDown.
            If Me.BANKEController.Mode = VallevanMode.Insert Then
                Dim TSaveAndNewTool As Infragistics.Win.UltraWinToolbars.ButtonTool
                TSaveAndNewTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAndNew")
                ' A tool must be registered in the manager's Tools collection before AddTool can
                ' place it on a toolbar by its key.
                ultraToolbarsManager1.Tools.Add(TSaveAndNewTool)
                TSaveAndNewTool.SharedProps.Caption = "Shift+F3 - " & Me.m_Resources.GetString("captionSaveAndNew")
                TSaveAndNewTool.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captionSaveAndNew")
                TSaveAndNewTool.SharedProps.AppearancesSmall.Appearance.Image = 5
                ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If
        End If

        ' Close
        Dim TCloseTool As Infragistics.Win.UltraWinToolbars.ButtonTool
        ' Close is added in every mode, after the save buttons, so it appears last on the toolbar.
        TCloseTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        ultraToolbarsManager1.Tools.Add(TCloseTool)
        TCloseTool.SharedProps.Caption = "Esc - " & Me.m_Resources.GetString("captionCloseweb")
        TCloseTool.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captionCloseweb")
        TCloseTool.SharedProps.AppearancesSmall.Appearance.Image = 1
        ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

        ' Fill data
        If Me.BANKEController.Mode = VallevanMode.Update OrElse Me.BANKEController.Mode = VallevanMode.Delete Then
            Try
                ' Update and Delete need the stored row. If Fill throws, the form is cancelled and
                ' returns before the user control is given the controller or loaded.
                Me.BANKEController.Fill(CInt(Me.BANKEController.KeysRow("IDBANKE")))
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Me.DialogResult = DialogResult.Cancel
                Return
            End Try
        End If
        ' Relation menus are built only in Update mode, which is why their handlers can index the
        ' loaded BANKE row.
        If Me.BANKEController.Mode = VallevanMode.Update Then AddRelations()
        ' The controller must be assigned before LoadComponent so that the user control binds to
        ' the current data.
        BANKEFormUserControl1.BANKEController = Me.BANKEController

        ' Element form insert
        Me.BANKEFormUserControl1.LoadComponent()

    End Sub

    ''' <summary>
    ''' Field initializers run before the constructor body, so this is available to every method.
    ''' </summary>
    Private m_Resources As ResourceManager = ResourcesManager.Instance()


    ''' <summary>
    ''' When closeForm is False the form stays open and bindings resume after the update, as for the
    ''' Save tool. When the second flag is True, as with Confirm(True, True) from the Delete key,
    ''' ProvjeraObveznihPolja is skipped. A failed check or a failed save leaves the form open.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja Then
            If Not Me.BANKEFormUserControl1.ProvjeraObveznihPolja() Then Exit Sub
        End If
        If Me.ConfirmForm Then
            If closeForm Then
                Me.Close()
            Else
                Me.BANKEFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a successful save, a new Insert controller inherits the ForeignKeys and column
    ''' extended properties, so the next record keeps the same context. The saved controller is then
    ''' dropped.
    ''' </summary>
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        ' Form
        If Not bezProvjereObveznihPolja Then
            If Not Me.BANKEFormUserControl1.ProvjeraObveznihPolja() Then Exit Sub
        End If
        If Me.ConfirmForm Then
            Dim tempBANKEController As New BANKEController
            tempBANKEController.Mode = VallevanMode.Insert
            tempBANKEController.ForeignKeys = Me.BANKEController.ForeignKeys
            FormHelperClass.CopyAddColumnExtendedProperty(Me.BANKEController.DataSet, _
              tempBANKEController.DataSet)
            Me.BANKEController = tempBANKEController
            Me.BANKEFormUserControl1.BANKEController = Me.BANKEController

            Me.BANKEFormUserControl1.LoadComponent()
        End If

    End Sub

    Private Function ConfirmForm() As Boolean

        ' Moving focus off the active editor lets it raise its leave and validation events before
        ' the user control confirms.
        Me.Form_Fill_Panel.Focus()
        If Me.BANKEFormUserControl1.Confirm Then
            Try
                Me.BANKEController.Update()
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Return False
            End Try
            Return True
        Else
            Return False
        End If

    End Function

    Private Sub BANKEForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Select Case e.KeyCode
            ' Keys other than F3, Delete and Escape are ignored.
            Case Keys.F3
                ' F3 saves and closes; Shift+F3 saves and starts a new record in Insert mode.
                If e.Modifiers = Keys.None Then
                    Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.BANKEController.Mode = VallevanMode.Insert Then
                    ConfirmAndNew()
                End If
            Case Keys.Delete
                ' Delete acts only in Delete mode with no modifier, and it skips the
                ' required-field check just as the Delete toolbar button does.
                If Me.BANKEController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then
                        Confirm(True, True)
                    End If
                End If
            Case Keys.Escape
                ' Hiding before closing makes the form vanish at once, even while Close is still
                ' processing.
                Me.Visible = False
                Me.Close()
        End Select

    End Sub

    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)

        Dim popUpMenu As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim ObjektWorkWith As RADNIKWorkWith

        Select Case e.Tool.Key

            Case "Close"
                Me.Close()

            Case "Save and Close"
                ' In Delete mode this button passes True so deletion skips the required-field
                ' check. In other modes fields are checked.
                Me.Confirm(True, Me.BANKEController.Mode = VallevanMode.Delete)

            Case "Save"
                Me.Confirm(False)

            Case "SaveAndNew"
                Me.ConfirmAndNew()

            Case "New"
                ' The New and View popups are shown only when the clicked tool really is a popup
                ' menu.
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    popUpMenu = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    popUpMenu.ShowPopup()
                End If

            Case "View"
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    popUpMenu = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    popUpMenu.ShowPopup()
                End If

            Case "RADNIK"
                ' RADNIK tools exist only in Update mode, where Fill has loaded the record, so
                ' BANKE(0) is the record being edited.
                Me.BANKEController.AddRADNIK(Me.BANKEController.BANKEDataSet.BANKE(0))

            Case "ViewRADNIK"
                ObjektWorkWith = New RADNIKWorkWith
                ' The list is filtered by FillByIDBANKE using the current BANKE row.
                ObjektWorkWith.WorkWithController.FillByMethod = "FillByIDBANKE"
                ObjektWorkWith.WorkWithController.FillByRow = Me.BANKEController.BANKEDataSet.BANKE(0)
                ObjektWorkWith.WorkWithController.AddTasks = True
                ObjektWorkWith.ShowDialog()
                ' A form shown with ShowDialog is not disposed when closed, so it is disposed
                ' explicitly.
                ObjektWorkWith.Dispose()

        End Select
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        ' Information-style box with only an OK button, titled with m_FrameworkDescription.
        MessageBox.Show(msg, Me.m_FrameworkDescription, _
            MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub AddRelations()

        ' Builds a New popup and a View popup, each holding one RADNIK button, with images 2, 4
        ' and 3 respectively.
        Dim BANKETb As Infragistics.Win.UltraWinToolbars.UltraToolbar
        Dim popUpMenu As Infragistics.Win.UltraWinToolbars.PopupMenuTool


        Dim NewTool As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ViewTool As Infragistics.Win.UltraWinToolbars.ButtonTool

        BANKETb = ultraToolbarsManager1.Toolbars("Main")


        ' New Popup 
        popUpMenu = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("New")
        popUpMenu.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.None
        popUpMenu.SharedProps.Caption = Me.m_Resources.GetString("captionNew")
        popUpMenu.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captionNew")
        popUpMenu.SharedProps.AppearancesSmall.Appearance.Image = 2
        ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {popUpMenu})
        ' The popup is registered with the manager first, then placed on the Main toolbar by key.
        BANKETb.Tools.AddTool("New")

        ' RADNIK
        NewTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RADNIK")
        NewTool.SharedProps.Caption = "RADNIK"
        NewTool.SharedProps.CustomizerCaption = "RADNIK"
        NewTool.SharedProps.AppearancesSmall.Appearance.Image = 3
        ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {NewTool})
        ' The same tool instance is registered with the manager and then added to the popup, so
        ' ToolClick receives its key "RADNIK".
        popUpMenu.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {NewTool})

        ' View Popup
        popUpMenu = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
        popUpMenu.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.None
        popUpMenu.SharedProps.Caption = Me.m_Resources.GetString("captionView")
        popUpMenu.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captionView")
        popUpMenu.SharedProps.AppearancesSmall.Appearance.Image = 4
        ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {popUpMenu})
        BANKETb.Tools.AddTool("View")

        ' ViewRADNIK
        ViewTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewRADNIK")
        ViewTool.SharedProps.Caption = "RADNIK"
        ViewTool.SharedProps.CustomizerCaption = "RADNIK"
        ViewTool.SharedProps.AppearancesSmall.Appearance.Image = 3
        ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ViewTool})
        ' ViewRADNIK shares the RADNIK caption and image but has its own key, so ToolClick opens
        ' the list instead of adding a row.
        popUpMenu.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ViewTool})


    End Sub

#End Region

End Class
