' Provides a dialog that inserts, updates or deletes one record through a controller it shares
' with an embedded user control. The constructor starts in Insert mode, and a caller can swap in a
' controller with another mode, keys and foreign keys before the form loads. On load the toolbar
' is built to match the mode, and in Update or Delete the record is filled by its IDOLAKSICE key.
' Then the controller is handed to the user control. Keyboard shortcuts and toolbar clicks both
' lead to Confirm or ConfirmAndNew, which check required fields, let the user control accept its
' edits, and then call the controller's Update.
Imports VallevanLibrary.BusinessFramework
Imports VallevanLibrary.GUI.Forms
Imports Vallevan.Resources
Imports VGHelper
Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage.Controllers
Imports Microsoft.ApplicationBlocks.Data
Imports Vallevan
Imports GarraBex


Partial Public Class OLAKSICEForm

    ''' <summary>
    ''' Set during load and used as the title of every message box shown by ShowMessage.
    ''' </summary>
    Private m_FrameworkDescription As String
    ''' <summary>
    ''' Shared with OLAKSICEFormUserControl1, and replaced by a fresh Insert controller after each
    ''' Save and New.
    ''' </summary>
    Private m_OLAKSICEController As OLAKSICEController
    Private m_Resources As System.Resources.ResourceManager = ResourcesManager.Instance

    Public Sub New()
        MyBase.new()

        Me.InitializeComponent()
        Me.m_OLAKSICEController = New OLAKSICEController
        ' Insert is only the default, since the load handler reads Mode, ForeignKeys and KeysRow
        ' as they stand when the form opens.
        Me.m_OLAKSICEController.Mode = VallevanMode.Insert


    End Sub

    Public Property OLAKSICEController() As OLAKSICEController
        Get
            Return Me.m_OLAKSICEController
        End Get
        Set(ByVal Value As OLAKSICEController)
            Me.m_OLAKSICEController = Value
        End Set
    End Property

    Private Sub OLAKSICEForm_Load(ByVal sender As Object, ByVal e As System.EventArgs)

            Me.Text = " Osiguranja-Olakšice " + FormHelperClass.GetDescription(Me.OLAKSICEController.ForeignKeys)
            m_FrameworkDescription = "Osiguranja-Olakšice"


            Dim bc As Infragistics.Win.UltraWinToolbars.ButtonTool

            ' The first tool on the Main toolbar is treated as the commit button, and in Delete
            ' mode its caption and image change to those for deleting.
            Dim ButtonToolCommit As Infragistics.Win.UltraWinToolbars.ButtonTool = Me.ultraToolbarsManager1.Toolbars("Main").Tools(0)
            If Me.OLAKSICEController.Mode = VallevanMode.Delete Then
                ButtonToolCommit.SharedProps.AppearancesSmall.Appearance.Image = 1
                ButtonToolCommit.SharedProps.Caption = "Delete - " & Me.m_Resources.GetString("captiondelete")
                ButtonToolCommit.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")

            Else
                ButtonToolCommit.SharedProps.Caption = "F3 - " & Me.m_Resources.GetString("captionSaveAndClose")
                ButtonToolCommit.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captionSaveAndClose")

                ' Save and New is offered only in Insert mode, which matches the Shift+F3 check in
                ' the KeyDown handler.
                If Me.OLAKSICEController.Mode = VallevanMode.Insert Then

                    Dim ButtonToolCommitAddNew As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAndNew")
                    ' A tool has to be registered in the manager's Tools collection before AddTool
                    ' can place it on a toolbar by its key.
                    Me.ultraToolbarsManager1.Tools.Add(ButtonToolCommitAddNew)
                    ButtonToolCommitAddNew.SharedProps.Caption = "Shift+F3 - " & Me.m_Resources.GetString("captionSaveAndNew")
                    ButtonToolCommitAddNew.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
                    ButtonToolCommitAddNew.SharedProps.AppearancesSmall.Appearance.Image = 5

                    Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
                End If
            End If
            bc = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
            Me.ultraToolbarsManager1.Tools.Add(bc)
            bc.SharedProps.Caption = "Esc - " & Me.m_Resources.GetString("captionCloseweb")
            bc.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captionCloseweb")
            bc.SharedProps.AppearancesSmall.Appearance.Image = 1
            Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")


            ' Only Update and Delete work on an existing row, and KeysRow must hold an IDOLAKSICE
            ' value that converts to an Integer.
            If Me.OLAKSICEController.Mode = VallevanMode.Update OrElse Me.OLAKSICEController.Mode = VallevanMode.Delete Then
                Try
                    Me.OLAKSICEController.Fill(CInt(Me.OLAKSICEController.KeysRow("IDOLAKSICE")))
                Catch ex As Vallevan.Exception

                    ShowMessage(ex.Message)
                    ' If filling fails, the dialog is cancelled and returns before the user
                    ' control is bound.
                    Me.DialogResult = DialogResult.Cancel
                    Return

                End Try

            End If
            ' The controller has to be assigned before LoadComponent so that the control binds to
            ' the right data.
            Me.OLAKSICEFormUserControl1.OLAKSICEController = Me.OLAKSICEController
            Me.OLAKSICEFormUserControl1.LoadComponent()

    End Sub

    ''' <summary>
    ''' Passing True for bezProvjereObveznihPolja skips the required-field check, which the delete
    ''' paths do. When closeForm is False the form stays open and binding resumes after the update.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If (Not bezProvjereObveznihPolja AndAlso Not OLAKSICEFormUserControl1.ProvjeraObveznihPolja()) Then Exit Sub
        If Me.ConfirmForm Then
            If closeForm Then
                Me.Close()
            Else
                OLAKSICEFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If (Not bezProvjereObveznihPolja AndAlso Not OLAKSICEFormUserControl1.ProvjeraObveznihPolja()) Then Exit Sub
        If Me.ConfirmForm Then
            ' The new controller keeps the same foreign keys, so the next record belongs to the
            ' same parent. The column extended properties are copied because a fresh DataSet would
            ' not have them.
            Dim newController As OLAKSICEController = New OLAKSICEController
            newController.Mode = VallevanMode.Insert
            newController.ForeignKeys = Me.OLAKSICEController.ForeignKeys

            'if you have custom properties on columns
            FormHelperClass.CopyAddColumnExtendedProperty(Me.OLAKSICEController.DataSet, newController.DataSet)

            Me.OLAKSICEController = newController

            Me.OLAKSICEFormUserControl1.OLAKSICEController = Me.OLAKSICEController
            Me.OLAKSICEFormUserControl1.LoadComponent()

        End If
    End Sub
    ''' <summary>
    ''' Returns True only if the user control accepts its edits and the controller's Update raises
    ''' no Vallevan.Exception.
    ''' </summary>
    Private Function ConfirmForm() As Boolean

        ' Focus moves to the panel so the editor that had it loses focus before the user control
        ' confirms.
        Me.Form_Fill_Panel.Focus()

        If (Me.OLAKSICEFormUserControl1.Confirm) Then
            Try
                ' Only Vallevan.Exception is caught. The user sees the message, the form stays
                ' open, and callers neither close it nor start a new record.
                Me.OLAKSICEController.Update()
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
    ''' F3 saves and closes, and Shift+F3 saves and starts a new record, but only in Insert mode.
    ''' Delete with no modifier confirms without the required-field check, and only in Delete mode.
    ''' Escape hides the form before closing it.
    ''' </summary>
    Private Sub OLAKSICEForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Select Case e.KeyCode

            Case Keys.F3
                    If e.Modifiers = Keys.None Then 'F3
                        Me.Confirm(True)
                    ElseIf e.Modifiers = Keys.Shift AndAlso Me.OLAKSICEController.Mode = VallevanMode.Insert Then 'Shift+F3
                        Me.ConfirmAndNew()
                    Else
                        Exit Sub
                    End If
            Case Keys.Delete

                    If Me.OLAKSICEController.Mode = VallevanMode.Delete Then
                        If e.Modifiers = Keys.None Then 'Delete
                            Me.Confirm(True, True)
                        Else
                            Exit Sub
                        End If

                    Else
                        Exit Sub
                    End If

            Case Keys.Escape
                Me.Visible = False
                Me.Close()
        End Select

    End Sub

    ''' <summary>
    ''' Each toolbar key leads to the same confirm paths as the keyboard.
    ''' </summary>
    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ultraToolbarsManager1.ToolClick

        Select Case e.Tool.Key

            Case "Close"
                Me.Close()

            Case "Save and Close"
                ' In Delete mode the required fields are not checked, because the record is being
                ' removed.
                Me.Confirm(True, Me.OLAKSICEController.Mode = VallevanMode.Delete)

            Case "Save"
                Me.Confirm(False)
            Case "SaveAndNew"
                Me.ConfirmAndNew()


            ' New and View are popup menus, so their menus are opened directly when the tool
            ' itself is clicked.
            Case "New"
                'New sub-menu options
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim ptool As Infragistics.Win.UltraWinToolbars.PopupMenuTool = e.Tool
                    ptool.ShowPopup()
                End If
            Case "View"
                'View sub-menu
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim ptool As Infragistics.Win.UltraWinToolbars.PopupMenuTool = e.Tool
                    ptool.ShowPopup()
                End If


        End Select

    End Sub
    ''' <summary>
    ''' Shows an information message whose title is the description set at load.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        System.Windows.Forms.MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
