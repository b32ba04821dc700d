' Edits one OSOBNIODBITAK record through a controller whose Mode decides both the toolbar layout
' and whether an existing record is loaded. The constructor starts an Insert-mode controller, and
' callers can swap it through the property before the form loads. Load builds the toolbar for the
' mode, fills the controller for Update or Delete, and then binds the user control to it. Keys and
' toolbar clicks route into Confirm or ConfirmAndNew, which check required fields and save through
' ConfirmForm. Framework errors are shown by ShowMessage.
Imports ZalbeNexBusinessFramework

Partial Public Class OSOBNIODBITAKForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        m_OSOBNIODBITAKController = New OSOBNIODBITAKController
        ' Insert is only the default. Load reads Mode once to build the toolbar and decide whether
        ' to call Fill, so any other mode must be set before the form loads.
        m_OSOBNIODBITAKController.Mode = VallevanMode.Insert

    End Sub

    Private m_OSOBNIODBITAKController As OSOBNIODBITAKController

    ''' <summary>
    ''' Replacing the controller after Load does not rebind the user control. ConfirmAndNew
    ''' therefore hands the new controller to the user control itself.
    ''' </summary>
    Public Property OSOBNIODBITAKController() As OSOBNIODBITAKController
        Get
            Return m_OSOBNIODBITAKController
        End Get
        Set(ByVal Value As OSOBNIODBITAKController)
            m_OSOBNIODBITAKController = Value
        End Set
    End Property

    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    Private Sub OSOBNIODBITAKForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Text = " Faktori osobnog odbitka " + FormHelperClass.GetDescription(Me.OSOBNIODBITAKController.ForeignKeys)

        'This statement names the title of our form. This is based on the FrameworkDescription extended Property of the Framework item.
        m_FrameworkDescription = "Faktori osobnog odbitka"

        Dim _btnDelete, _btnSaveAndNew, _btnClose As Infragistics.Win.UltraWinToolbars.ButtonTool

        'Setting the Delete Property for the Form's Toolbar
        _btnDelete = Me.ultraToolbarsManager1.Toolbars("Main").Tools(0)

        ' The first tool on the "Main" toolbar is relabelled rather than created. In Delete mode
        ' it becomes the delete action; otherwise it is captioned as save-and-close with the F3
        ' shortcut.
        If Me.OSOBNIODBITAKController.Mode = VallevanMode.Delete Then
            _btnDelete.SharedProps.AppearancesSmall.Appearance.Image = 1
            _btnDelete.SharedProps.Caption = "Delete - " & m_Resources.GetString("captiondelete")
            _btnDelete.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
        Else
            _btnDelete.SharedProps.Caption = "F3 - " & m_Resources.GetString("captionSaveAndClose")
            _btnDelete.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")
            ' Save-and-New exists only in Insert mode, matching KeyDown, which honours Shift+F3
            ' only in Insert mode.
            If Me.OSOBNIODBITAKController.Mode = VallevanMode.Insert Then
                'Create Save and New button
                _btnSaveAndNew = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAndNew")
                ' The tool is registered in the manager's Tools collection first, because
                ' Toolbars("Main").Tools.AddTool below finds it by its "SaveAndNew" key.
                Me.ultraToolbarsManager1.Tools.Add(_btnSaveAndNew)
                _btnSaveAndNew.SharedProps.Caption = "Shift+F3 - " & m_Resources.GetString("captionSaveAndNew")
                _btnSaveAndNew.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
                _btnSaveAndNew.SharedProps.AppearancesSmall.Appearance.Image = 5
                Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If
        End If

        'Create Close button
        _btnClose = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Me.ultraToolbarsManager1.Tools.Add(_btnClose)
        _btnClose.SharedProps.Caption = "Esc - " & m_Resources.GetString("captionCloseweb")
        _btnClose.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
        _btnClose.SharedProps.AppearancesSmall.Appearance.Image = 1
        Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

        ' Update and Delete load the existing record using the IDOSOBNIODBITAK value from KeysRow.
        ' If Fill throws a framework exception, the message is shown and DialogResult is set to
        ' Cancel. The early Return skips binding the user control.
        If Me.OSOBNIODBITAKController.Mode = VallevanMode.Update Or Me.OSOBNIODBITAKController.Mode = VallevanMode.Delete Then
            'Here we supply a value for the KeyE variable and that gets delivered to our Controller
            'object for processing. 
            Try
                Me.OSOBNIODBITAKController.Fill(Me.OSOBNIODBITAKController.KeysRow("IDOSOBNIODBITAK"))
            Catch de As Vallevan.Exception
                ShowMessage(de.Message)
                Me.DialogResult = DialogResult.Cancel
                Return
            End Try
        End If

        ' Pokaži podatke na formi
        Me.OSOBNIODBITAKFormUserControl1.OSOBNIODBITAKController = Me.OSOBNIODBITAKController
        ' LoadComponent runs after the controller is assigned, so the user control shows the data
        ' just filled, or an empty Insert record.
        Me.OSOBNIODBITAKFormUserControl1.LoadComponent()
    End Sub

    ''' <summary>
    ''' When closeForm is True, the form closes after a successful save; when False, it stays open
    ''' and binding resumes. Passing True for bezProvjereObveznihPolja skips the required-field
    ''' check, which the delete paths do. If the check or the save fails, nothing else happens.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If bezProvjereObveznihPolja = False AndAlso (Not Me.OSOBNIODBITAKFormUserControl1.ProvjeraObveznihPolja()) Then
            Exit Sub
        End If
        If Me.ConfirmForm() Then
            If closeForm Then
                Me.Close()
            Else
                Me.OSOBNIODBITAKFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a successful save, a fresh Insert controller takes over. It keeps the same ForeignKeys
    ''' and the column extended properties copied from the old DataSet, and the user control is
    ''' reloaded against it.
    ''' </summary>
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If bezProvjereObveznihPolja = False AndAlso (Not Me.OSOBNIODBITAKFormUserControl1.ProvjeraObveznihPolja()) Then
            Exit Sub
        End If
        If Me.ConfirmForm() Then
            Dim newController As New OSOBNIODBITAKController
            newController.Mode = VallevanMode.Insert
            newController.ForeignKeys = Me.OSOBNIODBITAKController.ForeignKeys
            FormHelperClass.CopyAddColumnExtendedProperty(Me.OSOBNIODBITAKController.DataSet, newController.DataSet)
            Me.OSOBNIODBITAKController = newController
            Me.OSOBNIODBITAKFormUserControl1.OSOBNIODBITAKController = Me.OSOBNIODBITAKController
            Me.OSOBNIODBITAKFormUserControl1.LoadComponent()
        End If
    End Sub

    Private Function ConfirmForm() As Boolean
        Me.Form_Fill_Panel.Focus()

        ' The result is True only when the user control accepts the data and Update raises no
        ' Vallevan.Exception. Other exception types are not caught here.
        If Me.OSOBNIODBITAKFormUserControl1.Confirm Then
            Try
                Me.OSOBNIODBITAKController.Update()
            Catch de As Vallevan.Exception
                ShowMessage(de.Message)
                Return False
            End Try

            Return True
        End If
        Return False
    End Function

    Private Sub OSOBNIODBITAKForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' A Modifiers value of 0 means no modifier key is held. Shift+F3 outside Insert mode and
        ' any other modifier combination are ignored.
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.F3
                ' Plain F3 saves and closes. Shift+F3 in insert mode saves and starts a new record.
                If e.Modifiers = 0 Then
                    Confirm(True)
                ElseIf e.Modifiers = System.Windows.Forms.Keys.Shift AndAlso Me.OSOBNIODBITAKController.Mode = VallevanMode.Insert Then
                    ConfirmAndNew()
                End If
            Case System.Windows.Forms.Keys.Delete
                ' The Delete key acts only in Delete mode with no modifier, and it skips the
                ' required-field check as the delete button does.
                If Me.OSOBNIODBITAKController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = 0 Then
                        Confirm(True, True)
                    End If
                End If
            Case System.Windows.Forms.Keys.Escape
                ' Escape hides the form before closing it.
                Me.Visible = False
                Me.Close()
        End Select
    End Sub

    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        ' These keys must match the tool keys. "Close" and "SaveAndNew" are the ones created in
        ' Load. "New" and "View" only open their popup menus, and only when the tool is a
        ' PopupMenuTool.
        Select Case e.Tool.Key
            Case "Close"
                Me.Close()
            Case "Save and Close"
                ' In Delete mode, True is passed so that required fields are not checked before
                ' the delete is confirmed.
                confirm(True, Me.OSOBNIODBITAKController.Mode = VallevanMode.Delete)
            Case "Save"
                confirm(False)
            Case "SaveAndNew"
                confirmAndNew()
            Case "New"
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim TempTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool
                    TempTool = e.Tool
                    TempTool.ShowPopup()
                End If
            Case "View"
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim TempTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool
                    TempTool = e.Tool
                    TempTool.ShowPopup()
                End If

        End Select
    End Sub

#Region " Framework specific code - do NOT modify !! "

    Private m_FrameworkDescription As String

    ''' <summary>
    ''' Framework errors from Load and ConfirmForm are shown here, using the title stored in
    ''' m_FrameworkDescription during Load as the caption.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)

        'This is our standard message display mechanism. It displays the message in a MessageBox.
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#End Region

End Class
