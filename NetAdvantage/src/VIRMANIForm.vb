' Hosts a dialog that edits one VIRMANI record through a shared VIRMANIController. The constructor
' starts the controller in Insert mode. Load builds the toolbar for the current Mode, fills the
' controller from KeysRow for Update or Delete, and hands the controller to
' VIRMANIFormUserControl1 before calling its LoadComponent. Saving goes through Confirm or
' ConfirmAndNew: each checks required fields on the user control, then ConfirmForm lets the user
' control accept its data and calls Update on the controller. Toolbar clicks and the F3, Shift+F3,
' Delete and Esc keys all route into these same methods.
Imports VallevanResources = Vallevan.Resources
Imports Vallevan
Imports Vallevan.Win.Helper
Imports Infragistics.Win.UltraWinToolbars

Public Class VIRMANIForm

    ''' <include file='VIRMANIForm.xml' path='Documentation/Members[@name="VIRMANIFormClass"]/New/*' />
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' A new form always starts in Insert mode; a caller wanting Update or Delete must set Mode
        ' and KeysRow on the controller before Load runs, because Load reads them.
        m_VIRMANIController = New VIRMANIController()
        VIRMANIController.Mode = VallevanMode.Insert
    End Sub

    ''' <summary>
    ''' Once Load or ConfirmAndNew assigns this instance to VIRMANIFormUserControl1, the same object
    ''' is shared with it, so a replacement must also be pushed to the user control.
    ''' </summary>
    Private m_VIRMANIController As VIRMANIController
    ''' <include file='VIRMANIForm.xml' path='Documentation/Members[@name="VIRMANIFormClass"]/VIRMANIController/*' />
    Public Property VIRMANIController() As VIRMANIController
        Get
            Return m_VIRMANIController
        End Get
        Set(ByVal Value As VIRMANIController)
            m_VIRMANIController = Value
        End Set
    End Property

    ''' <summary>
    ''' Supplies the toolbar captions; GetString returns Nothing for a missing key, and the caption
    ''' is then left with only its shortcut prefix.
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    ''' <summary>
    ''' Set in Load and used as the title of every ShowMessage box.
    ''' </summary>
    Private m_FrameworkDescription As String

    Private Sub VIRMANIForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles MyBase.Load
        ' The title uses the description of the controller's ForeignKeys, so ForeignKeys must be
        ' set before the form is shown.
        Me.Text = " VIRMANI " + FormHelperClass.GetDescription(VIRMANIController.ForeignKeys)
        m_FrameworkDescription = "VIRMANI"

        Dim closeTool As ButtonTool
        ' Tool 0 of the Main toolbar is taken as the save-and-close button and its caption is
        ' rewritten per mode, so the toolbar's tool order matters.
        Dim saveAndCloseMenu As ButtonTool = _
            CType(ultraToolbarsManager1.Toolbars("Main").Tools(0), ButtonTool)

        If Me.VIRMANIController.Mode = VallevanMode.Delete Then
            ' In Delete mode the save-and-close button becomes the delete command; image index 1
            ' is the same index the Close tool gets below.
            saveAndCloseMenu.SharedProps.AppearancesSmall.Appearance.Image = 1
            Dim captionDelete As String = m_Resources.GetString("captiondelete")
            saveAndCloseMenu.SharedProps.Caption = "Delete - " & captionDelete
            saveAndCloseMenu.SharedProps.CustomizerCaption = captionDelete
        Else
            ' In Update and Insert modes the caption shows F3, which matches the plain-F3 branch
            ' in KeyDown.
            saveAndCloseMenu.SharedProps.Caption = _
                "F3 - " & m_Resources.GetString("captionSaveAndClose")
            saveAndCloseMenu.SharedProps.CustomizerCaption = _
                m_Resources.GetString("captionSaveAndClose")

            If Me.VIRMANIController.Mode = VallevanMode.Insert Then
                ' SaveAndNew exists only in Insert mode, matching KeyDown's Shift+F3 rule. The
                ' tool is added to the manager's Tools collection first, because AddTool on the
                ' Main toolbar refers to it by key.
                Dim SaveAndNewTool As New ButtonTool("SaveAndNew")
                Me.ultraToolbarsManager1.Tools.Add(SaveAndNewTool)
                SaveAndNewTool.SharedProps.Caption = _
                    "Shift+F3 - " & m_Resources.GetString("captionSaveAndNew")
                SaveAndNewTool.SharedProps.CustomizerCaption = _
                     m_Resources.GetString("captionSaveAndNew")
                SaveAndNewTool.SharedProps.AppearancesSmall.Appearance.Image = 5
                Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If
        End If
        ' Close is added in every mode, after any SaveAndNew, so it is placed after it on the Main
        ' toolbar.
        closeTool = New ButtonTool("Close")
        Me.ultraToolbarsManager1.Tools.Add(closeTool)
        closeTool.SharedProps.Caption = _
            "Esc - " & m_Resources.GetString("captionCloseweb")
        closeTool.SharedProps.CustomizerCaption = _
            m_Resources.GetString("captionCloseweb")
        closeTool.SharedProps.AppearancesSmall.Appearance.Image = 1
        Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

        ' Insert skips Fill, because the user control creates the new row itself in LoadComponent.
        If (Me.VIRMANIController.Mode = VallevanMode.Update) OrElse _
                (Me.VIRMANIController.Mode = VallevanMode.Delete) Then
            Try
                ' KeysRow must hold an "IDVIRMAN" value that converts to Integer. Only
                ' Vallevan.Exception is caught here; it is reported and the form is closed, while
                ' other exceptions propagate out of Load.
                Me.VIRMANIController.Fill(CInt(Me.VIRMANIController.KeysRow("IDVIRMAN")))
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                ' The Return skips handing the controller to the user control, so LoadComponent
                ' never runs on an unfilled controller.
                Me.DialogResult = DialogResult.Cancel
                Return
            End Try
        End If
        ' LoadComponent must come after this assignment, because it reads Mode, KeysRow and
        ' ForeignKeys from the controller it is given.
        Me.VIRMANIFormUserControl1.VIRMANIController = Me.VIRMANIController
        Me.VIRMANIFormUserControl1.LoadComponent()


    End Sub

#Region " Confirm "

    ''' <include file='VIRMANIForm.xml' path='Documentation/Members[@name="VIRMANIFormClass"]/Confirm/*' />
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        ' Passing True for bezProvjereObveznihPolja skips ProvjeraObveznihPolja. Both Delete paths
        ' do this, so a record being removed is not held back by the field checks.
        If Not bezProvjereObveznihPolja Then _
            If Not VIRMANIFormUserControl1.ProvjeraObveznihPolja() Then Exit Sub


        'confiming other user control if any

        If ConfirmForm() Then
            ' With closeForm False the dialog stays open, and ResumeBindingPostUpdate moves the
            ' user control onto the saved row in Update mode.
            If closeForm Then
                Me.Close()
            Else

                Me.VIRMANIFormUserControl1.ResumeBindingPostUpdate()
            End If

        End If

    End Sub


    ''' <include file='VIRMANIForm.xml' path='Documentation/Members[@name="VIRMANIFormClass"]/ConfirmAndNew/*' />
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        If Not bezProvjereObveznihPolja Then _
            If Not VIRMANIFormUserControl1.ProvjeraObveznihPolja() Then Exit Sub

        ' The old controller supplies only its ForeignKeys and the dataset's added-column
        ' properties to a fresh Insert controller; no row values are carried over.
        If Me.ConfirmForm Then
            Dim newVIRMANIController As New VIRMANIController
            newVIRMANIController.Mode = VallevanMode.Insert

            newVIRMANIController.ForeignKeys = Me.VIRMANIController.ForeignKeys
            'Copies the added columns to newVIRMANIController
            FormHelperClass.CopyAddColumnExtendedProperty( _
                Me.VIRMANIController.DataSet, newVIRMANIController.DataSet)

            ' The swap happens only after a successful save. A failed save leaves the old
            ' controller and the entered data in place, and LoadComponent then builds a fresh row
            ' on the new controller.
            Me.VIRMANIController = newVIRMANIController
            Me.VIRMANIFormUserControl1.VIRMANIController = Me.VIRMANIController
            Me.VIRMANIFormUserControl1.LoadComponent()
        End If

    End Sub

    ''' <include file='VIRMANIForm.xml' path='Documentation/Members[@name="VIRMANIFormClass"]/ConfirmForm/*' />
    Private Function ConfirmForm() As Boolean
        'To cause a LostFocus event
        Me.Form_Fill_Panel.Focus()

        ' Update runs only when the user control accepts its data. On a Vallevan.Exception the
        ' form stays open with the entered values still in place.
        If Me.VIRMANIFormUserControl1.Confirm Then
            Try
                Me.VIRMANIController.Update()
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Return False
            End Try
            Return True
        Else
            Return False
        End If

    End Function

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Executes key handlers from toolbar buttons
    ''' </summary>
    Private Sub VIRMANIForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F3
                ' A plain F3 saves and closes; Shift+F3 saves and starts a new record in Insert mode.
                If e.Modifiers = Keys.None Then
                    Me.Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.VIRMANIController.Mode = VallevanMode.Insert Then
                    Me.ConfirmAndNew()
                End If
            ' Delete acts only in Delete mode and only without modifiers, and it skips the
            ' required-field check, as the toolbar delete command does.
            Case Keys.Delete
                If Me.VIRMANIController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then
                        Me.Confirm(True, True)
                    End If
                End If
            Case Keys.Escape
                ' Esc closes without calling Confirm, so nothing is written through the
                ' controller.
                Me.Visible = False
                Me.Close()
        End Select

    End Sub

    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ultraToolbarsManager1.ToolClick
        ' Tool keys are matched as exact strings. SaveAndNew and Close are created in Load, while
        ' the other keys must match tools already on the toolbar.
        Select Case e.Tool.Key
            Case "Close"
                Me.Close()
            Case "Save and Close"
                ' In Delete mode the required-field check is skipped, as with the Delete key.
                Me.Confirm(True, Me.VIRMANIController.Mode = VallevanMode.Delete)
            Case "Save"
                ' Save, Don't Close
                Me.Confirm(False)
            Case "SaveAndNew"
                Me.ConfirmAndNew()

            Case "New"
                ' Show the "CreateNewInstance" popup menu when the "New"
                ' button  is clicked.
                If TypeOf e.Tool Is PopupMenuTool Then
                    Dim popupTool As PopupMenuTool = CType(e.Tool, PopupMenuTool)
                    popupTool.ShowPopup()
                End If
            Case "View"
                ' Show the "ChangeView" popup menu when the "View"
                ' button is clicked.
                If TypeOf e.Tool Is PopupMenuTool Then
                    Dim popupTool As PopupMenuTool = CType(e.Tool, PopupMenuTool)
                    popupTool.ShowPopup()
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Errors caught from Fill and Update are shown here as information boxes titled with
    ''' m_FrameworkDescription.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, _
            MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

End Class
