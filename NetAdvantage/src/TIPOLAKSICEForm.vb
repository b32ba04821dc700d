' Runs an edit form for one TIPOLAKSICE record through a controller whose Mode (Insert, Update or
' Delete) decides how Load builds the toolbar, whether a record is filled by key, and what saving
' does. Load sets up the Main toolbar, then hands the controller to the embedded user control.
' Keyboard shortcuts and toolbar clicks both lead to Confirm or ConfirmAndNew. These check
' required fields, then call ConfirmForm, which validates through the user control and saves with
' the controller's Update. ConfirmAndNew then swaps in a fresh Insert controller that keeps the
' same foreign keys.
Option Strict Off
Option Explicit On

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars

Public Class TIPOLAKSICEForm
    Inherits System.Windows.Forms.Form


#Region "Data members"

    Private m_FrameworkDescription As String
    Private m_TIPOLAKSICEController As TIPOLAKSICEController
    ''' <summary>
    ''' Shared resource manager that supplies every localized caption and tool label built in Load
    ''' and AddRelations.
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

#End Region

#Region "Constructor"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' A new form starts in Insert mode. Callers set Mode, ForeignKeys or KeysRow through the
        ' property before Load runs, because Load reads them only once.
        m_TIPOLAKSICEController = New TIPOLAKSICEController
        m_TIPOLAKSICEController.Mode = VallevanMode.Insert

    End Sub

#End Region

#Region "Properties"

    Public Property TIPOLAKSICEController() As TIPOLAKSICEController
        Get
            Return m_TIPOLAKSICEController
        End Get
        Set(ByVal Value As TIPOLAKSICEController)
            m_TIPOLAKSICEController = Value
        End Set
    End Property

#End Region

#Region "Form Events"

    Private Sub TIPOLAKSICEForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The title is built from the controller's ForeignKeys, so they must be set before the
        ' form loads.
        Text = " TIPOLAKSICE " + FormHelperClass.GetDescription(Me.TIPOLAKSICEController.ForeignKeys)

        ' Used later as the message box caption in ShowMessage.
        m_FrameworkDescription = "TIPOLAKSICE"

        ' The first tool on the "Main" toolbar must be a ButtonTool, or CType throws. Its caption
        ' and image are rewritten here to match the mode.
        Dim btnSaveAndClose As ButtonTool = _
                CType(ultraToolbarsManager1.Toolbars("Main").Tools(0), ButtonTool)
        If (Me.TIPOLAKSICEController.Mode = VallevanMode.Delete) Then
            ' Delete mode uses image index 1, the same index given to the Close tool below.
            btnSaveAndClose.SharedProps.AppearancesSmall.Appearance.Image = 1
            btnSaveAndClose.SharedProps.Caption = "Delete - " & m_Resources.GetString("captiondelete")
            btnSaveAndClose.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
        Else
            btnSaveAndClose.SharedProps.Caption = "F3 - " & m_Resources.GetString("captionSaveAndClose")
            btnSaveAndClose.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")

            ' SaveAndNew is added only in Insert mode, which matches the Shift+F3 check in
            ' KeyDown.
            If Me.TIPOLAKSICEController.Mode = VallevanMode.Insert Then
                ' dodaj 'save and new'
                Dim tool As ButtonTool = New ButtonTool("SaveAndNew")
                ' The tool is registered in the manager first, because the toolbar's AddTool below
                ' adds it by key. SharedProps set after registering still apply to the toolbar
                ' instance.
                ultraToolbarsManager1.Tools.Add(tool)
                tool.SharedProps.Caption = "Shift+F3 - " + m_Resources.GetString("captionSaveAndNew")
                tool.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
                tool.SharedProps.AppearancesSmall.Appearance.Image = 5
                ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If
        End If

        ' Close is appended in every mode, so it always sits after the save tools.
        Dim tool1 As ButtonTool = New ButtonTool("Close")
        ultraToolbarsManager1.Tools.Add(tool1)
        tool1.SharedProps.Caption = "Esc - " + m_Resources.GetString("captionCloseweb")
        tool1.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
        tool1.SharedProps.AppearancesSmall.Appearance.Image = 1
        ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

        ' Mode 'update'
        If Me.TIPOLAKSICEController.Mode = VallevanMode.Update _
            OrElse Me.TIPOLAKSICEController.Mode = VallevanMode.Delete Then
            Try
                ' Update and Delete need KeysRow to carry IDTIPOLAKSICE. Only Vallevan exceptions
                ' are reported here; anything else propagates out of Load.
                Me.TIPOLAKSICEController.Fill(CInt(Me.TIPOLAKSICEController.KeysRow.Item("IDTIPOLAKSICE")))
            Catch exp As Vallevan.Exception
                ShowMessage(exp.Message)
                ' Setting DialogResult on a modal form closes it. Return skips AddRelations and
                ' the user control load, so nothing is bound to an unfilled controller.
                DialogResult = DialogResult.Cancel
                Return
            End Try
        End If
        ' Relation tools are added only in Update mode. Their handlers read row 0 of the filled
        ' dataset.
        If Me.TIPOLAKSICEController.Mode = VallevanMode.Update Then AddRelations()
        ' The controller must be assigned before LoadComponent, which works from it.
        Me.TIPOLAKSICEFormUserControl1.TIPOLAKSICEController = Me.TIPOLAKSICEController
        Me.TIPOLAKSICEFormUserControl1.LoadComponent()
    End Sub

    ''' <summary>
    ''' With closeForm False, the form stays open and the user control resumes binding after the
    ''' save. The second argument skips the required-field check; KeyDown and ToolClick pass True
    ''' for deletes.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, _
                Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        ' Ako provjera obveznih polja nije iskljucena
        If Not bezProvjereObveznihPolja AndAlso Not TIPOLAKSICEFormUserControl1.ProvjeraObveznihPolja() Then
            Exit Sub
        End If

        ' Nothing happens after a failed validation or save, so the user keeps their entered
        ' values.
        If (ConfirmForm()) Then
            If (closeForm) Then
                Close()
            Else
                TIPOLAKSICEFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a successful save, a new Insert controller replaces the current one, so the same form
    ''' can enter another record.
    ''' </summary>
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        ' Ako provjera obveznih polja nije iskljucena
        If Not bezProvjereObveznihPolja AndAlso Not TIPOLAKSICEFormUserControl1.ProvjeraObveznihPolja() Then
            Exit Sub
        End If

        If (ConfirmForm()) Then
            Dim newController As TIPOLAKSICEController = New TIPOLAKSICEController()

            newController.Mode = VallevanMode.Insert
            ' Copying the foreign keys keeps the new record under the same parent. The extended
            ' column properties are copied into the new dataset before the user control reloads.
            newController.ForeignKeys = Me.TIPOLAKSICEController.ForeignKeys
            FormHelperClass.CopyAddColumnExtendedProperty(Me.TIPOLAKSICEController.DataSet, newController.DataSet)
            ' The property replaces the form's controller, and the old one is no longer referenced
            ' here.
            Me.TIPOLAKSICEController = newController
            TIPOLAKSICEFormUserControl1.TIPOLAKSICEController = Me.TIPOLAKSICEController
            TIPOLAKSICEFormUserControl1.LoadComponent()

        End If
    End Sub

    ''' <summary>
    ''' Returns False when the user control rejects its input or the save raises a Vallevan
    ''' exception. Other exceptions are not caught. Moving focus first lets the control being edited
    ''' give up focus before the check.
    ''' </summary>
    Private Function ConfirmForm() As Boolean
        ' go to form panel 
        ' to avoid invalid focus for user controls
        Form_Fill_Panel.Focus()

        ' The save runs only if the user control accepts its data. A Vallevan exception from
        ' Update is shown and reported as False.
        If (TIPOLAKSICEFormUserControl1.Confirm()) Then
            Try
                Me.TIPOLAKSICEController.Update()
            Catch exp As Vallevan.Exception
                ShowMessage(exp.Message)
                Return False
            End Try
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' KeyPreview is on, so these keys reach the form before the focused control. F3 saves and
    ''' closes, Shift+F3 in Insert mode saves and starts a new record. Delete acts only in Delete
    ''' mode and skips the required-field check, since nothing is being entered.
    ''' </summary>
    Private Sub TIPOLAKSICEForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F3
                If (e.Modifiers = Keys.None) Then
                    Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.TIPOLAKSICEController.Mode = VallevanMode.Insert Then
                    ConfirmAndNew()
                End If
            Case Keys.Delete
                If (Me.TIPOLAKSICEController.Mode = VallevanMode.Delete) Then
                    If (e.Modifiers = Keys.None) Then
                        Confirm(True, True)
                    End If
                End If
            Case Keys.Escape
                ' Escape closes without saving, hiding the form before Close. The Close tool calls
                ' Close directly.
                Me.Visible = False
                Close()
        End Select
    End Sub

#End Region

#Region "Toolbar Events"

    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        ' Keys must match those given when tools are created. "Close", "SaveAndNew", "New",
        ' "View", "OLAKSICE" and "ViewOLAKSICE" are created in this class.
        Select Case e.Tool.Key
            Case "Close"
                Close()
            Case "Save and Close"
                ' In Delete mode the required-field check is bypassed, as with the Delete key.
                Confirm(True, Me.TIPOLAKSICEController.Mode = VallevanMode.Delete)
            Case "Save"
                Confirm(False)
            Case "SaveAndNew"
                ConfirmAndNew()
            Case "New"
                ' Clicking a segmented popup's button part raises ToolClick, so the menu is opened
                ' explicitly.
                If (TypeOf e.Tool Is PopupMenuTool) Then
                    Dim popup As PopupMenuTool = CType(e.Tool, PopupMenuTool)
                    popup.ShowPopup()
                End If
            Case "View"
                If (TypeOf e.Tool Is PopupMenuTool) Then
                    Dim popup As PopupMenuTool = CType(e.Tool, PopupMenuTool)
                    popup.ShowPopup()
                End If
            Case "OLAKSICE"
                ' Uses row 0 of the dataset, which exists because these tools are added only after
                ' Fill in Update mode.
                Me.TIPOLAKSICEController.AddOLAKSICE(Me.TIPOLAKSICEController.TIPOLAKSICEDataSet.TIPOLAKSICE.Item(0))
            Case "ViewOLAKSICE"
                ' The list dialog is filtered by naming its fill method and passing the current
                ' row. It is disposed after the modal dialog returns, since ShowDialog leaves the
                ' form undisposed.
                Dim olaksicelist As OLAKSICEWorkWith = New OLAKSICEWorkWith
                olaksicelist.WorkWithController.FillByMethod = "FillByIDTIPOLAKSICE"
                olaksicelist.WorkWithController.FillByRow = Me.TIPOLAKSICEController.TIPOLAKSICEDataSet.TIPOLAKSICE.Item(0)
                olaksicelist.WorkWithController.AddTasks = True
                olaksicelist.ShowDialog()
                olaksicelist.Dispose()
        End Select
    End Sub

#End Region

#Region "Private and public methods"

    ''' <summary>
    ''' Every message uses an OK-only information box captioned with m_FrameworkDescription.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        System.Windows.Forms.MessageBox.Show(msg, m_FrameworkDescription, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Adds two segmented popups, New and View, to the Main toolbar, each holding one button whose
    ''' key is handled in ToolClick.
    ''' </summary>
    Private Sub AddRelations()

        Dim mainToolBar As UltraToolbar = ultraToolbarsManager1.Toolbars("Main")

        ' Menu Tool 1 

        Dim popToolNew As PopupMenuTool = New PopupMenuTool("New")

        popToolNew.DropDownArrowStyle = DropDownArrowStyle.Segmented
        popToolNew.SharedProps.Caption = m_Resources.GetString("captionNew")
        popToolNew.SharedProps.CustomizerCaption = m_Resources.GetString("captionNew")
        popToolNew.SharedProps.AppearancesSmall.Appearance.Image = 2

        ' As in Load, each tool is added to the manager's collection before the toolbar or popup
        ' refers to it.
        ultraToolbarsManager1.Tools.AddRange(New ToolBase() {popToolNew})
        mainToolBar.Tools.AddTool("New")

        Dim toolOLAKSICE As ButtonTool = New ButtonTool("OLAKSICE")
        toolOLAKSICE.SharedProps.Caption = "OLAKSICE"
        toolOLAKSICE.SharedProps.CustomizerCaption = "OLAKSICE"
        toolOLAKSICE.SharedProps.AppearancesSmall.Appearance.Image = 3


        ultraToolbarsManager1.Tools.AddRange(New ToolBase() {toolOLAKSICE})

        ' The button is placed inside the New popup rather than on the toolbar itself.
        popToolNew.Tools.AddRange(New ToolBase() {toolOLAKSICE})
        '--------------------------

        ' Menu Tool 2

        Dim popToolView As PopupMenuTool = New PopupMenuTool("View")

        popToolView.DropDownArrowStyle = DropDownArrowStyle.Segmented
        popToolView.SharedProps.Caption = m_Resources.GetString("captionView")
        popToolView.SharedProps.CustomizerCaption = m_Resources.GetString("captionView")
        popToolView.SharedProps.AppearancesSmall.Appearance.Image = 4

        ultraToolbarsManager1.Tools.AddRange(New ToolBase() {popToolView})
        mainToolBar.Tools.AddTool("View")

        Dim toolViewOLAKSICE As ButtonTool = New ButtonTool("ViewOLAKSICE")
        toolViewOLAKSICE.SharedProps.Caption = "OLAKSICE"
        toolViewOLAKSICE.SharedProps.CustomizerCaption = "OLAKSICE"
        toolViewOLAKSICE.SharedProps.AppearancesSmall.Appearance.Image = 3

        ultraToolbarsManager1.Tools.AddRange(New ToolBase() {toolViewOLAKSICE})

        ' The View popup gets its own button with a separate key, so ToolClick can tell a view
        ' request from an add request.
        popToolView.Tools.AddRange(New ToolBase() {toolViewOLAKSICE})

        '-------------------------

    End Sub

#End Region

End Class
