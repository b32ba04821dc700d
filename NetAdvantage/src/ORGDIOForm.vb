' Drives an edit form for one ORGDIO record in insert, update or delete mode, with the data access
' done by an ORGDIOController. The constructor starts in Insert mode; a caller can swap in another
' controller through the property before the form loads. On load, the toolbar is built to suit the
' mode, and in Update or Delete mode the record is filled by its IDORGDIO key before the
' controller is handed to ORGDIOFormUserControl1. Key presses and toolbar clicks both lead into
' Confirm or ConfirmAndNew, which share ConfirmForm for the actual update and its error reporting.
Imports Vallevan
Imports Vallevan.Exception
Imports Vallevan.Resources
Imports vg = ZalbeNexBusinessFramework
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win

Partial Public Class ORGDIOForm

    ''' <summary>
    ''' Caption for message boxes from ShowMessage. It is only set in the Load handler, so a message
    ''' shown before load has no caption.
    ''' </summary>
    Private m_FrameworkDescription As String
    ''' <summary>
    ''' Controller that the user control is bound to. ConfirmAndNew replaces it, so code should not
    ''' keep a reference to an older controller.
    ''' </summary>
    Private m_ORGDIOController As ORGDIOController
    Private m_Resources As System.Resources.ResourceManager = ResourcesManager.Instance

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        m_ORGDIOController = New ORGDIOController()
        m_ORGDIOController.Mode = VallevanMode.Insert
    End Sub

#Region "new form"

    Public Property ORGDIOController() As ORGDIOController
        Get
            Return m_ORGDIOController
        End Get
        Set(ByVal value As ORGDIOController)
            m_ORGDIOController = value
        End Set
    End Property

    ''' <summary>
    ''' Tool 0 of the "Main" toolbar is relabelled for the mode. The SaveAndNew button is added only
    ''' in Insert mode, and Close is added in every mode. Each tool is registered in the manager's
    ''' Tools collection before AddTool places it on the toolbar by key.
    ''' </summary>
    Private Sub ORGDIOForm_Load(ByVal sender As Object, ByVal e As EventArgs)

        Me.Text = " Organizacijske jedinice " + FormHelperClass.GetDescription(ORGDIOController.ForeignKeys)
        m_FrameworkDescription = "Organizacijske jedinice"

        Dim form_toolbar As ButtonTool = DirectCast(ultraToolbarsManager1.Toolbars("Main").Tools(0), ButtonTool)
        If ORGDIOController.Mode = VallevanMode.Delete Then
            form_toolbar.SharedProps.AppearancesSmall.Appearance.Image = 1
            form_toolbar.SharedProps.Caption = "Delete - " + m_Resources.GetString("captiondelete")
            form_toolbar.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
        Else
            form_toolbar.SharedProps.Caption = "F3 - " + m_Resources.GetString("captionSaveAndClose")
            form_toolbar.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")
            If ORGDIOController.Mode = VallevanMode.Insert Then
                Dim SaveAndNew As ButtonTool = New ButtonTool("SaveAndNew")
                ultraToolbarsManager1.Tools.Add(SaveAndNew)
                SaveAndNew.SharedProps.Caption = "Shift+F3 - " + m_Resources.GetString("captionSaveAndNew")
                SaveAndNew.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
                SaveAndNew.SharedProps.AppearancesSmall.Appearance.Image = 5
                ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If
        End If

        Dim CloseForm As New ButtonTool("Close")
        ultraToolbarsManager1.Tools.Add(CloseForm)
        CloseForm.SharedProps.Caption = "Esc - " + m_Resources.GetString("captionCloseweb")
        CloseForm.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
        CloseForm.SharedProps.AppearancesSmall.Appearance.Image = 1
        ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")
        
        ' Only existing records are filled. The key is read from KeysRow("IDORGDIO") and cast to
        ' Integer, so that column must hold a value that converts.
        If Me.ORGDIOController.Mode = VallevanMode.Update OrElse Me.ORGDIOController.Mode = VallevanMode.Delete Then
            Try
                ' Only Vallevan exceptions are caught here; other exceptions propagate.
                Me.ORGDIOController.Fill(CType(Me.ORGDIOController.KeysRow("IDORGDIO"), Integer))
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                ' Returning here skips binding the user control. Setting DialogResult on a form
                ' shown with ShowDialog closes it, and the caller sees Cancel.
                Me.DialogResult = DialogResult.Cancel
                Return
            End Try
        End If
        ' Relation menus are added only in Update mode, after Fill. The RADNIK handlers read
        ' ORGDIO(0), so they depend on that filled row.
        If Me.ORGDIOController.Mode = VallevanMode.Update Then AddRelations()
        ORGDIOFormUserControl1.ORGDIOController = Me.ORGDIOController
        ORGDIOFormUserControl1.LoadComponent()
    End Sub

#End Region

#Region "Form event overrides"

    ''' <summary>
    ''' The bezProvjereObveznihPolja flag skips the ProvjeraObveznihPolja check; delete paths pass
    ''' True. With closeForm False the form stays open and binding is resumed on the updated data.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja Then
            If Not ORGDIOFormUserControl1.ProvjeraObveznihPolja() Then
                Exit Sub
            End If
        End If
        Dim ConfirmOK As Boolean = ConfirmForm()
        If ConfirmOK Then
            If closeForm Then
                Me.Close()
            Else
                ORGDIOFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a successful save, a fresh Insert-mode controller takes over. It inherits the same
    ''' ForeignKeys and the column extended properties, so the next record is entered under the same
    ''' parent context.
    ''' </summary>
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja Then
            If Not ORGDIOFormUserControl1.ProvjeraObveznihPolja() Then
                Exit Sub
            End If
        End If

        Dim ConfirmOK As Boolean = ConfirmForm()
        If ConfirmOK Then
            Dim controller As ORGDIOController = New ORGDIOController()
            controller.Mode = VallevanMode.Insert
            controller.ForeignKeys = Me.ORGDIOController.ForeignKeys
            FormHelperClass.CopyAddColumnExtendedProperty(Me.ORGDIOController.DataSet, controller.DataSet)
            Me.ORGDIOController = controller
            ORGDIOFormUserControl1.ORGDIOController = Me.ORGDIOController
            ORGDIOFormUserControl1.LoadComponent()
        End If

    End Sub

    ''' <summary>
    ''' Focus moves to the fill panel first so the control being edited loses focus and its WinForms
    ''' validation runs before Confirm is read. Only a Vallevan.Exception from Update is reported
    ''' and turned into False; other exceptions propagate to the caller.
    ''' </summary>
    Private Function ConfirmForm() As Boolean
        Form_Fill_Panel.Focus()
        If ORGDIOFormUserControl1.Confirm Then
            Try
                Me.ORGDIOController.Update()
            Catch exc As Vallevan.Exception
                ShowMessage(exc.Message)
                Return False
            End Try
            Return True
        End If
        Return False
    End Function

#End Region

#Region "Form key down"

    ''' <summary>
    ''' F3 alone saves and closes. Shift+F3 saves and starts a new record, but only in Insert mode.
    ''' The Delete key confirms only in Delete mode with no modifiers, and it skips the
    ''' required-field check. Escape hides the form before closing it.
    ''' </summary>
    Private Sub ORGDIOForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Select Case e.KeyCode
            Case Keys.F3
                If e.Modifiers = Keys.None Then
                    Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.ORGDIOController.Mode = VallevanMode.Insert Then
                    ConfirmAndNew()
                End If

            Case Keys.Delete
                If Me.ORGDIOController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then
                        Confirm(True, True)
                    End If
                End If

            Case Keys.Escape
                Me.Visible = False
                Me.Close()
        End Select

    End Sub

#End Region

#Region "Toolbar Tool ToolClick"

    ''' <summary>
    ''' Tool keys here must match those given when the tools were created in the Load handler and
    ''' AddRelations. The "New" and "View" popups just open their menus.
    ''' </summary>
    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)

        Select Case e.Tool.Key

            Case "Close"
                Me.Close()


            Case "Save and Close"
                ' In Delete mode the required-field check is skipped, matching the Delete key
                ' path.
                Confirm(True, Me.ORGDIOController.Mode = VallevanMode.Delete)

            Case "Save"
                Confirm(False)

            Case "SaveAndNew"
                ConfirmAndNew()

            Case "New"

                If TypeOf (e.Tool) Is PopupMenuTool Then
                    Dim pmTool As PopupMenuTool = CType(e.Tool, PopupMenuTool)
                    pmTool.ShowPopup()
                End If

            Case "View"
                If TypeOf (e.Tool) Is PopupMenuTool Then
                    Dim pmTool As PopupMenuTool = CType(e.Tool, PopupMenuTool)
                    pmTool.ShowPopup()
                End If


            Case "RADNIK"
                ' Adds a RADNIK for the current ORGDIO row. This button exists only in Update
                ' mode, so row 0 has been filled.
                Me.ORGDIOController.AddRADNIK(Me.ORGDIOController.ORGDIODataSet.ORGDIO(0))

            Case "ViewRADNIK"
                ' Opens the RADNIK list modally, limited through FillByIDORGDIO to the current
                ' ORGDIO row. The form is disposed once the dialog returns.
                Dim frm As New RADNIKWorkWith()
                frm.WorkWithController.FillByMethod = "FillByIDORGDIO"
                frm.WorkWithController.FillByRow = Me.ORGDIOController.ORGDIODataSet.ORGDIO(0)
                frm.WorkWithController.AddTasks = True
                frm.ShowDialog()
                frm.Dispose()

        End Select


    End Sub

#End Region

#Region "Show message"

    Private Sub ShowMessage(ByVal msg As String)
        System.Windows.Forms.MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

#End Region

#Region "Add toolbar and menu Tools"

    ''' <summary>
    ''' Builds two popup menus, "New" and "View". Each holds one RADNIK button, and the buttons have
    ''' the same caption but different keys, so the ToolClick handler can tell adding apart from
    ''' viewing. Each tool is added to the manager before it is placed on the toolbar or popup.
    ''' </summary>
    Private Sub AddRelations()
        Dim db As ButtonTool
        Dim pmt As PopupMenuTool

        Dim toolbar As UltraToolbar = ultraToolbarsManager1.Toolbars("Main")

        pmt = New PopupMenuTool("New")
        pmt.DropDownArrowStyle = DropDownArrowStyle.VisualStudio
        pmt.SharedProps.Caption = m_Resources.GetString("captionNew")
        pmt.SharedProps.CustomizerCaption = m_Resources.GetString("captionNew")
        pmt.SharedProps.AppearancesSmall.Appearance.Image = 2
        ultraToolbarsManager1.Tools.AddRange(New ToolBase() {pmt})
        toolbar.Tools.AddTool("New")

        db = New ButtonTool("RADNIK")
        db.SharedProps.Caption = "RADNIK"
        db.SharedProps.CustomizerCaption = "RADNIK"
        db.SharedProps.AppearancesSmall.Appearance.Image = 3
        ultraToolbarsManager1.Tools.AddRange(New ToolBase() {db})
        pmt.Tools.AddRange(New ToolBase() {db})

        ' The pmt variable is reused; the "New" popup stays owned by the manager and the toolbar.
        pmt = New PopupMenuTool("View")
        pmt.DropDownArrowStyle = DropDownArrowStyle.VisualStudio
        pmt.SharedProps.Caption = m_Resources.GetString("captionView")
        pmt.SharedProps.CustomizerCaption = m_Resources.GetString("captionView")
        pmt.SharedProps.AppearancesSmall.Appearance.Image = 4
        ultraToolbarsManager1.Tools.AddRange(New ToolBase() {pmt})
        toolbar.Tools.AddTool("View")

        db = New ButtonTool("ViewRADNIK")
        db.SharedProps.Caption = "RADNIK"
        db.SharedProps.CustomizerCaption = "RADNIK"
        db.SharedProps.AppearancesSmall.Appearance.Image = 3
        ultraToolbarsManager1.Tools.AddRange(New ToolBase() {db})
        pmt.Tools.AddRange(New ToolBase() {db})

    End Sub

#End Region

   
End Class
