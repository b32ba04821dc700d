' A Windows Forms dialog for inserting, updating or deleting one user record through a
' KORISNIKController. On load it builds the toolbar for the controller's Mode and, in Update or
' Delete, fills the controller from the key row; it then passes the controller to the embedded
' user control. Every save goes through ConfirmForm, which asks the user control to confirm and
' then calls the controller's Update. Confirm and ConfirmAndNew first check mandatory fields, then
' close, resume binding, or swap in a fresh Insert controller. Shortcut keys and toolbar clicks
' both lead to those two methods, so Mode must be set before the form loads.
Option Explicit On 

Imports Vallevan
Imports Infragistics.Win.UltraWinToolbars

Public Class KORISNIKForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set in Load, then used both in the window title and as the caption of every message box
    ''' shown by ShowMessage.
    ''' </summary>
    Private m_FrameworkDescription As String

    Private m_KORISNIKController As KORISNIKController
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

#Region " Constructors "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' A new form starts in Insert mode; callers wanting Update or Delete must replace the
        ' controller or change Mode before Load runs, because Load reads Mode once to build the
        ' toolbar.
        m_KORISNIKController = New KORISNIKController
        m_KORISNIKController.Mode = VallevanMode.Insert
    End Sub

#End Region

#Region " Properties "

    Public Property KORISNIKController() As KORISNIKController
        Get
            Return m_KORISNIKController
        End Get
        Set(ByVal Value As KORISNIKController)
            m_KORISNIKController = Value
        End Set
    End Property

#End Region

    Private Sub KORISNIKForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        m_FrameworkDescription = "Korisnik aplikacije"

        ' The title is the fixed description followed by text derived from the controller's
        ' foreign keys.
        Me.Text = " " & m_FrameworkDescription & " " & FormHelperClass.GetDescription(Me.KORISNIKController.ForeignKeys)

        ' Assumes tool 0 of the "Main" toolbar is a ButtonTool acting as save-and-close; CType
        ' throws if it is another tool type.
        Dim saveAndClose As ButtonTool = CType(Me.ultraToolbarsManager1.Toolbars("Main").Tools(0), ButtonTool)

        If (Me.KORISNIKController.Mode = VallevanMode.Delete) Then
            saveAndClose.SharedProps.AppearancesSmall.Appearance.Image = 1
            saveAndClose.SharedProps.Caption = "Delete - " & m_Resources.GetString("captiondelete")
            saveAndClose.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
        Else
            saveAndClose.SharedProps.Caption = "F3 - " & m_Resources.GetString("captionSaveAndClose")
            saveAndClose.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")
            ' Save-and-new exists only in Insert mode, matching KeyDown, which honours Shift+F3
            ' only in Insert.
            If (Me.KORISNIKController.Mode = VallevanMode.Insert) Then
                Dim saveAndNew As ButtonTool = New ButtonTool("SaveAndNew")
                ' The tool is registered with the manager before AddTool places it on the toolbar
                ' by its key; ToolClick dispatches on the same "SaveAndNew" key.
                Me.ultraToolbarsManager1.Tools.Add(saveAndNew)
                saveAndNew.SharedProps.Caption = "Shift+F3 - " & m_Resources.GetString("captionSaveAndNew")
                saveAndNew.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
                saveAndNew.SharedProps.AppearancesSmall.Appearance.Image = 5
                Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If
        End If

        Dim close As ButtonTool = New ButtonTool("Close")
        Me.ultraToolbarsManager1.Tools.Add(close)
        close.SharedProps.Caption = "Esc - " & m_Resources.GetString("captionCloseweb")
        close.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
        close.SharedProps.AppearancesSmall.Appearance.Image = 1
        Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

        If Me.KORISNIKController.Mode = VallevanMode.Update OrElse Me.KORISNIKController.Mode = VallevanMode.Delete Then
            Try
                ' The record id comes from the "IDKORISNIK" column of KeysRow, converted to
                ' Integer. On a Vallevan.Exception the message is shown, DialogResult is set to
                ' Cancel and Return skips binding the user control.
                Me.KORISNIKController.Fill(CInt(Me.KORISNIKController.KeysRow("IDKORISNIK")))
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Me.DialogResult = DialogResult.Cancel
                Return
            End Try
        End If

        ' The user control needs the controller before LoadComponent, which loads from it.
        Me.KORISNIKFormUserControl1.KORISNIKController = Me.KORISNIKController
        Me.KORISNIKFormUserControl1.LoadComponent()

    End Sub

    '/' Confirm - Updates or Inserts a new Record in the Data Source
    '/'
    '/' @param closeForm - Close Form after Confirm ?
    '/'
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        ' Passing True skips the mandatory-field check; the delete paths do this so a record can
        ' be removed without its required fields being valid.
        If Not bezProvjereObveznihPolja AndAlso Not Me.KORISNIKFormUserControl1.ProvjeraObveznihPolja Then
            Exit Sub
        End If

        If Me.ConfirmForm() Then
            If closeForm Then
                Me.Close()
            Else
                ' When the form stays open after a save, the user control resumes data binding so
                ' editing can continue.
                Me.KORISNIKFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    '/' ConfirmAndNew - Updates or Inserts a new Record in the Data Source
    '/'
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        If Not bezProvjereObveznihPolja AndAlso Not Me.KORISNIKFormUserControl1.ProvjeraObveznihPolja Then
            Exit Sub
        End If

        If Me.ConfirmForm() Then
            ' The replacement Insert controller inherits the foreign keys and the column extended
            ' properties of the old dataset; the old controller is dropped once saved.
            Dim temp As New KORISNIKController
            temp.Mode = VallevanMode.Insert
            temp.ForeignKeys = Me.KORISNIKController.ForeignKeys

            FormHelperClass.CopyAddColumnExtendedProperty(Me.KORISNIKController.DataSet, temp.DataSet)

            Me.KORISNIKController = temp

            Me.KORISNIKFormUserControl1.KORISNIKController = Me.KORISNIKController
            Me.KORISNIKFormUserControl1.LoadComponent()
        End If
    End Sub

    Private Function ConfirmForm() As Boolean

        ' Moving focus to the panel makes the edited control lose focus and run its validation, so
        ' its value is in place before Confirm runs.
        Form_Fill_Panel.Focus()

        ' If the user control refuses, nothing is saved and False is returned.
        If Me.KORISNIKFormUserControl1.Confirm Then

            Try
                ' Only Vallevan.Exception is caught and reported. Any other exception
                ' propagates to the caller.
                Me.KORISNIKController.Update()
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Return False
            End Try
            Return True
        End If
        Return False
    End Function

    Private Sub KORISNIKForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)

        Select Case e.KeyCode
            Case Keys.F3
                ' F3 with no modifier saves and closes; Shift+F3 saves and starts a new record in Insert mode.
                If e.Modifiers = Keys.None Then
                    Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.KORISNIKController.Mode = VallevanMode.Insert Then
                    ConfirmAndNew()
                End If
            Case Keys.Delete
                ' Delete saves only in Delete mode and only with no modifier keys, skipping the
                ' mandatory-field check.
                If Me.KORISNIKController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then
                        Confirm(True, True)
                    End If
                End If
            Case Keys.Escape
                ' Escape hides the form before closing it.
                Me.Visible = False
                Me.Close()
        End Select

    End Sub

    '/' Toolbar - Event on Toolbar Button Click
    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Select Case e.Tool.Key
            Case "Close"
                Me.Close()
            ' In Delete mode this tool also skips the mandatory-field check, the same as the
            ' Delete key.
            Case "Save and Close"
                Confirm(True, Me.KORISNIKController.Mode = VallevanMode.Delete)
            ' Saves but keeps the form open.
            Case "Save"
                Confirm(False)
            Case "SaveAndNew"
                ConfirmAndNew()
            ' "New" and "View" only open their popup menus.
            Case "New"
                If TypeOf e.Tool Is PopupMenuTool Then
                    Dim tool As PopupMenuTool = CType(e.Tool, PopupMenuTool)
                    tool.ShowPopup()
                End If
            Case "View"
                If TypeOf e.Tool Is PopupMenuTool Then
                    Dim tool As PopupMenuTool = CType(e.Tool, PopupMenuTool)
                    tool.ShowPopup()
                End If
        End Select

    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        ' Uses the form description as caption, so messages shown before Load have no caption
        ' text.
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

End Class
