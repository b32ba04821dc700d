' Edit dialog for one SKUPPOREZAIDOPRINOSA record, driven by a SKUPPOREZAIDOPRINOSAController
' whose Mode (Insert by default, or Update or Delete) decides how the toolbar is built and whether
' an existing record is filled. The load routine sets captions, adds tools to the Main toolbar,
' fills by the key in KeysRow where needed, then hands the controller to
' SKUPPOREZAIDOPRINOSAFormUserControl1 and calls LoadComponent. Keyboard shortcuts and toolbar
' clicks both lead into Confirm or ConfirmAndNew, which run the user control's field check, then
' its Confirm and the controller's Update through ConfirmForm. In Update mode, extra New and View
' menus reach RADNIK records tied to the loaded row.
Imports Infragistics.Win.UltraWinToolbars

Public Class SKUPPOREZAIDOPRINOSAForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The form and the user control share this controller. ConfirmAndNew replaces it with a fresh
    ''' instance, so a reference taken before that call still points at the saved record's
    ''' controller.
    ''' </summary>
    Private m_SKUPPOREZAIDOPRINOSAController As SKUPPOREZAIDOPRINOSAController
    Public Property SKUPPOREZAIDOPRINOSAController() As SKUPPOREZAIDOPRINOSAController
        Get
            Return m_SKUPPOREZAIDOPRINOSAController
        End Get
        Set(ByVal Value As SKUPPOREZAIDOPRINOSAController)
            m_SKUPPOREZAIDOPRINOSAController = Value
        End Set
    End Property

#End Region

#Region "CustomCode"

    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    ''' <summary>
    ''' Caption for message boxes from ShowMessage. It stays Nothing until the load routine assigns
    ''' it.
    ''' </summary>
    Private m_FrameworkDescription As String
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.m_SKUPPOREZAIDOPRINOSAController = New SKUPPOREZAIDOPRINOSAController
        ' Insert is only the default. A caller switches Mode to Update or Delete after
        ' construction and before the form loads, because the load routine reads Mode to build the
        ' toolbar.
        Me.m_SKUPPOREZAIDOPRINOSAController.Mode = VallevanMode.Insert
    End Sub

    Private Sub SKUPPOREZAIDOPRINOSAForm_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Set form text 
        Me.Text = " Skupine poreza i doprinosa " & FormHelperClass.GetDescription(Me.SKUPPOREZAIDOPRINOSAController.ForeignKeys)
        m_FrameworkDescription = "Skupine poreza i doprinosa"

        ' Set buttons texts
        Dim closeTool As ButtonTool
        ' Takes the Main toolbar's first tool as the confirm button and relabels it by Mode. For
        ' example, in Delete mode it reads "Delete - " followed by the captiondelete resource;
        ' otherwise it reads "F3 - " plus captionSaveAndClose.
        Dim confirmTool As ButtonTool = CType(Me.ultraToolbarsManager1.Toolbars("Main").Tools(0), ButtonTool)
        If Me.SKUPPOREZAIDOPRINOSAController.Mode = VallevanMode.Delete Then
            confirmTool.SharedProps.AppearancesSmall.Appearance.Image = 1
            confirmTool.SharedProps.Caption = "Delete" & " - " & m_Resources.GetString("captiondelete")
            confirmTool.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
        Else
            confirmTool.SharedProps.Caption = "F3" & " - " & m_Resources.GetString("captionSaveAndClose")
            confirmTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")
            ' Save-and-new is added only when inserting, which matches the Shift+F3 check in the
            ' key handler. In Update mode neither the button nor the shortcut does anything.
            If Me.SKUPPOREZAIDOPRINOSAController.Mode = VallevanMode.Insert Then
                'add button save and new
                Dim saveandnewTool As ButtonTool = New ButtonTool("SaveAndNew")
                Me.ultraToolbarsManager1.Tools.Add(saveandnewTool)
                saveandnewTool.SharedProps.Caption = "Shift+F3" & " - " & m_Resources.GetString("captionSaveAndNew")
                saveandnewTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
                saveandnewTool.SharedProps.AppearancesSmall.Appearance.Image = 5
                Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If
        End If

        ' The Close tool is added in every mode, after any SaveAndNew tool, so it ends the Main
        ' toolbar until AddRelations appends New and View.
        closeTool = New ButtonTool("Close")
        Me.ultraToolbarsManager1.Tools.Add(closeTool)
        closeTool.SharedProps.Caption = "Esc" & " - " & m_Resources.GetString("captionCloseweb")
        closeTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
        closeTool.SharedProps.AppearancesSmall.Appearance.Image = 1
        Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

        ' fill - if update
        If Me.SKUPPOREZAIDOPRINOSAController.Mode = VallevanMode.Update OrElse Me.SKUPPOREZAIDOPRINOSAController.Mode = VallevanMode.Delete Then
            Try
                ' The key comes from KeysRow, so the caller must set it before showing the form in
                ' Update or Delete mode.
                Me.SKUPPOREZAIDOPRINOSAController.Fill(CInt(Me.SKUPPOREZAIDOPRINOSAController.KeysRow("IDSKUPPOREZAIDOPRINOSA")))
            Catch ex As Vallevan.Exception
                ' On a failed fill the routine stops here: no relation menus are added and the
                ' user control never receives the controller. Setting DialogResult closes the form
                ' if it was shown with ShowDialog.
                Me.ShowMessage(ex.Message)
                Me.DialogResult = DialogResult.Cancel
                Return
            End Try
        End If
        ' Runs after Fill, so the RADNIK tools act on a loaded row 0. In Delete mode the record is
        ' filled, but no relation menus appear.
        If Me.SKUPPOREZAIDOPRINOSAController.Mode = VallevanMode.Update Then AddRelations()

        ' The user control works with this controller only once LoadComponent runs, so the
        ' assignment must come first.
        Me.SKUPPOREZAIDOPRINOSAFormUserControl1.SKUPPOREZAIDOPRINOSAController = Me.SKUPPOREZAIDOPRINOSAController
        Me.SKUPPOREZAIDOPRINOSAFormUserControl1.LoadComponent()
    End Sub

    ''' <summary>
    ''' Passing True for bezProvjereObveznihPolja skips ProvjeraObveznihPolja, but the user
    ''' control's Confirm inside ConfirmForm still runs. With closeForm False, the form stays open
    ''' and the user control resumes its binding after the update.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If bezProvjereObveznihPolja = False Then
            If Me.SKUPPOREZAIDOPRINOSAFormUserControl1.ProvjeraObveznihPolja() = False Then Return
        End If
        If Me.ConfirmForm() Then
            If closeForm Then
                Me.Close()
            Else
                Me.SKUPPOREZAIDOPRINOSAFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If bezProvjereObveznihPolja = False Then
            If Me.SKUPPOREZAIDOPRINOSAFormUserControl1.ProvjeraObveznihPolja() = False Then Return
        End If
        If Me.ConfirmForm() Then
            ' After a successful save, the next record starts on a new Insert controller. It keeps
            ' the same ForeignKeys and receives column extended properties copied from the old
            ' DataSet; the saved controller is then dropped and the user control reloaded.
            Dim controller As SKUPPOREZAIDOPRINOSAController = New SKUPPOREZAIDOPRINOSAController()
            controller.Mode = VallevanMode.Insert
            controller.ForeignKeys = Me.SKUPPOREZAIDOPRINOSAController.ForeignKeys
            FormHelperClass.CopyAddColumnExtendedProperty(Me.SKUPPOREZAIDOPRINOSAController.DataSet, controller.DataSet)
            Me.SKUPPOREZAIDOPRINOSAController = controller
            Me.SKUPPOREZAIDOPRINOSAFormUserControl1.SKUPPOREZAIDOPRINOSAController = Me.SKUPPOREZAIDOPRINOSAController
            Me.SKUPPOREZAIDOPRINOSAFormUserControl1.LoadComponent()
        End If
    End Sub

    Private Function ConfirmForm() As Boolean
        ' Moving focus to the panel takes it off the control being edited, letting that control
        ' validate and push its value to its binding before the user control's Confirm is checked.
        Me.Form_Fill_Panel.Focus()
        If Me.SKUPPOREZAIDOPRINOSAFormUserControl1.Confirm Then

            Try
                ' Only a Vallevan.Exception is caught and shown. The method then returns False, so
                ' Confirm neither closes the form nor resumes binding, and ConfirmAndNew keeps the
                ' current controller.
                Me.SKUPPOREZAIDOPRINOSAController.Update()
            Catch ex As Vallevan.Exception
                Me.ShowMessage(ex.Message)
                Return False
            End Try

            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' KeyPreview is set, so these keys reach the form before the focused control.
    ''' </summary>
    Private Sub SKUPPOREZAIDOPRINOSAForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F3
                ' Plain F3 saves and closes in any mode, while Shift+F3 saves and starts a new
                ' record only in Insert mode. For example, Shift+F3 while editing in Update mode
                ' does nothing.
                If e.Modifiers = Keys.None Then
                    Me.Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.SKUPPOREZAIDOPRINOSAController.Mode = VallevanMode.Insert Then
                    Me.ConfirmAndNew()
                End If
            Case Keys.Delete
                ' The Delete key confirms only in Delete mode with no modifiers, and it skips the
                ' field check. In other modes it does nothing here.
                If Me.SKUPPOREZAIDOPRINOSAController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then
                        Me.Confirm(True, True)
                    End If
                End If
            Case Keys.Escape
                ' Escape closes without saving in every mode.
                Me.Visible = False
                Me.Close()
        End Select
    End Sub

#End Region

    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Select Case e.Tool.Key
            Case "Close"
                Me.Close()
            Case "Save and Close"
                ' In Delete mode the second argument is True, so the field check is skipped, as
                ' with the Delete key.
                Me.Confirm(True, Me.SKUPPOREZAIDOPRINOSAController.Mode = VallevanMode.Delete)
            Case "Save"
                Me.Confirm(False)
            Case "SaveAndNew"
                Me.ConfirmAndNew()
            Case "New"
                ' New and View use the DoubleSeparate arrow style, so a click on the tool body
                ' arrives here and the dropdown is opened in code.
                If TypeOf e.Tool Is PopupMenuTool Then
                    Dim pm As PopupMenuTool = CType(e.Tool, PopupMenuTool)
                    pm.ShowPopup()
                End If
            Case "View"
                If TypeOf e.Tool Is PopupMenuTool Then
                    Dim pm As PopupMenuTool = CType(e.Tool, PopupMenuTool)
                    pm.ShowPopup()
                End If
            Case "RADNIK"
                ' Row 0 is the record filled on load. The RADNIK tools exist only in Update mode,
                ' where that row is present.
                Me.SKUPPOREZAIDOPRINOSAController.AddRADNIK(Me.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet.SKUPPOREZAIDOPRINOSA(0))
            Case "ViewRADNIK"
                Dim radnikworkwith As New RADNIKWorkWith
                ' The RADNIK list opens through this fill method, with this record as FillByRow.
                ' The dialog is modal and is disposed once it closes.
                radnikworkwith.WorkWithController.FillByMethod = "FillByRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"
                ' An employee added in the list belongs to this group: the columns name the ones they feed.
                Me.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet.SKUPPOREZAIDOPRINOSA.Columns("IDSKUPPOREZAIDOPRINOSA").ExtendedProperties("AddColumnName") = "RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"
                Me.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet.SKUPPOREZAIDOPRINOSA.Columns("NAZIVSKUPPOREZAIDOPRINOSA").ExtendedProperties("AddColumnName") = "RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA"
                radnikworkwith.WorkWithController.FillByRow = Me.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet.SKUPPOREZAIDOPRINOSA(0)
                radnikworkwith.WorkWithController.AddTasks = True
                radnikworkwith.ShowDialog()
                radnikworkwith.Dispose()
        End Select
    End Sub

    ''' <summary>
    ''' Every message uses the Information icon, including errors from Fill and Update.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Builds two popup menus on the Main toolbar, New and View, each holding one RADNIK button.
    ''' Each tool is registered with the manager first, then placed on the toolbar by key or in a
    ''' menu by instance.
    ''' </summary>
    Private Sub AddRelations()

        ' Main toolbar
        Dim mainBar As UltraToolbar = Me.ultraToolbarsManager1.Toolbars("Main")

        ' Tools "New"
        Dim addNewTool As PopupMenuTool
        addNewTool = New PopupMenuTool("New")
        addNewTool.DropDownArrowStyle = DropDownArrowStyle.DoubleSeparate
        addNewTool.SharedProps.Caption = m_Resources.GetString("captionNew")
        addNewTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionNew")
        addNewTool.SharedProps.AppearancesSmall.Appearance.Image = 2
        Me.ultraToolbarsManager1.Tools.AddRange(New ToolBase() {addNewTool})
        mainBar.Tools.AddTool("New")

        ' The keys RADNIK and ViewRADNIK must match the ToolClick cases. Both buttons share the
        ' same caption and image 3.
        Dim addRADNIKTool As New ButtonTool("RADNIK")
        addRADNIKTool.SharedProps.Caption = "RADNIK"
        addRADNIKTool.SharedProps.CustomizerCaption = "RADNIK"
        addRADNIKTool.SharedProps.AppearancesSmall.Appearance.Image = 3
        Me.ultraToolbarsManager1.Tools.AddRange(New ToolBase() {addRADNIKTool})
        addNewTool.Tools.AddRange(New ToolBase() {addRADNIKTool})

        ' Tools "View"
        Dim viewTool As PopupMenuTool
        viewTool = New PopupMenuTool("View")
        viewTool.DropDownArrowStyle = DropDownArrowStyle.DoubleSeparate
        viewTool.SharedProps.Caption = m_Resources.GetString("captionView")
        viewTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionView")
        viewTool.SharedProps.AppearancesSmall.Appearance.Image = 4
        Me.ultraToolbarsManager1.Tools.AddRange(New ToolBase() {viewTool})
        mainBar.Tools.AddTool("View")

        Dim viewRADNIKTool As New ButtonTool("ViewRADNIK")
        viewRADNIKTool.SharedProps.Caption = "RADNIK"
        viewRADNIKTool.SharedProps.CustomizerCaption = "RADNIK"
        viewRADNIKTool.SharedProps.AppearancesSmall.Appearance.Image = 3
        Me.ultraToolbarsManager1.Tools.AddRange(New ToolBase() {viewRADNIKTool})
        viewTool.Tools.AddRange(New ToolBase() {viewRADNIKTool})

    End Sub

End Class
