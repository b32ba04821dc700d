' A Windows form that inserts, edits or deletes one record through a POREZController and an
' embedded user control. On load it sets up the toolbar for the controller's Mode and, in Update
' or Delete mode, fills the controller from the IDPOREZ key. It then hands the controller to the
' user control. Keyboard shortcuts and toolbar clicks both go through Confirm or ConfirmAndNew,
' which check required fields, validate the user control and call Update. Mode, KeysRow and
' ForeignKeys must be set on the controller before the form loads, because Load reads them.
Imports System.Resources
Imports VGHelper
Imports Vallevan.Resources
Public Class POREZForm
    Inherits System.Windows.Forms.Form
    Private m_FrameworkDescription As String

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The default controller is in Insert mode; a caller editing or deleting must assign its
        ' own controller through the property before showing the form.
        Me.m_POREZController = New POREZController
        Me.m_POREZController.Mode = VallevanMode.Insert
    End Sub

#End Region

#Region " Lanbeto Generiran Kod "
    Private m_Resources As ResourceManager = ResourcesManager.Instance

    Private m_POREZController As POREZController

    Public Property POREZController() As POREZController
        Get
            Return (Me.m_POREZController)
        End Get
        Set(ByVal Value As POREZController)
            Me.m_POREZController = Value
        End Set
    End Property

#End Region

#Region " Methods "

    Private Sub POREZForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = " Porezi " + FormHelperClass.GetDescription(POREZController.ForeignKeys)
        ' This text becomes the caption of every message box shown by ShowMessage.
        Me.m_FrameworkDescription = "Porezi"

        Dim buttonTool As Infragistics.Win.UltraWinToolbars.ButtonTool
        ' Item(0) is the designer's tool keyed "Save and Close". Only its captions change here, so
        ' in Delete mode a click still goes to Confirm(True, True) and skips the required-field
        ' check, as the Delete key does.
        buttonTool = DirectCast(Me.ultraToolbarsManager1.Toolbars("Main").Tools.Item(0), Infragistics.Win.UltraWinToolbars.ButtonTool)

        ' Delete mode changes only the image and captions of the existing tool, and it adds no
        ' SaveAndNew tool.
        If Me.POREZController.Mode = VallevanMode.Delete Then
            buttonTool.SharedProps.AppearancesSmall.Appearance.Image = 1
            buttonTool.SharedProps.Caption = "Delete - " + m_Resources.GetString("captiondelete")
            buttonTool.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
        Else
            buttonTool.SharedProps.Caption = "F3 - " + m_Resources.GetString("captionSaveAndClose")
            buttonTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")
            ' SaveAndNew exists only in Insert mode, matching the Shift+F3 check in KeyDown.
            If Me.POREZController.Mode = VallevanMode.Insert Then
                Dim buttonTool1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAndNew")
                ' The tool has to be registered in the manager's Tools collection first, because
                ' AddTool on the toolbar finds it by key.
                Me.ultraToolbarsManager1.Tools.Add(buttonTool1)

                buttonTool1.SharedProps.Caption = "Shift+F3 - " + m_Resources.GetString("captionSaveAndNew")
                buttonTool1.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
                buttonTool1.SharedProps.AppearancesSmall.Appearance.Image = 5

                Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")

            End If
        End If

        Dim buttonToolClose As New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Me.ultraToolbarsManager1.Tools.Add(buttonToolClose)

        buttonToolClose.SharedProps.Caption = "Esc - " + m_Resources.GetString("captionCloseweb")
        buttonToolClose.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
        buttonToolClose.SharedProps.AppearancesSmall.Appearance.Image = 1

        Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

        ' Insert mode has no stored row to load. If Fill throws, the form cancels and returns
        ' before the user control ever receives the controller.
        If Me.POREZController.Mode = VallevanMode.Update OrElse Me.POREZController.Mode = VallevanMode.Delete Then
            Try
                Me.POREZController.Fill(CInt(Me.POREZController.KeysRow("IDPOREZ")))
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message) : Me.DialogResult = DialogResult.Cancel : Return
            End Try
        End If

        ' The controller must be assigned before LoadComponent, which works on whatever controller
        ' it holds.
        Me.POREZFormUserControl1.POREZController = Me.POREZController

        Me.POREZFormUserControl1.LoadComponent()

    End Sub

    ''' <summary>
    ''' Passing True for bezProvjereObveznihPolja skips ProvjeraObveznihPolja, as the Delete paths
    ''' do. With closeForm False the form stays open and the user control resumes binding after the
    ''' update.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja Then
            If Not POREZFormUserControl1.ProvjeraObveznihPolja() Then
                Exit Sub
            End If
        End If
        If ConfirmForm() Then
            If closeForm Then
                Me.Close()
            Else
                Me.POREZFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja Then
            If Not POREZFormUserControl1.ProvjeraObveznihPolja() Then
                Exit Sub
            End If
        End If

        If ConfirmForm() Then
            ' The new Insert controller inherits the old foreign keys and the column extended
            ' properties, so the form keeps its parent context while the saved controller is
            ' dropped.
            Dim newController As New POREZController
            newController.Mode = VallevanMode.Insert
            newController.ForeignKeys = Me.POREZController.ForeignKeys
            FormHelperClass.CopyAddColumnExtendedProperty(Me.POREZController.DataSet, newController.DataSet)
            Me.POREZController = newController
            Me.POREZFormUserControl1.POREZController = Me.POREZController
            Me.POREZFormUserControl1.LoadComponent()
        End If
    End Sub

    ''' <summary>
    ''' Returns False when the user control rejects the data or Update throws a Vallevan.Exception,
    ''' whose message is shown; other exceptions propagate.
    ''' </summary>
    Private Function ConfirmForm() As Boolean

        ' Moving focus to the panel makes the control being edited give up focus before the user
        ' control validates.
        Me.Form_Fill_Panel.Focus()	'zbog el.provjere

        'confirm user control
        If Me.POREZFormUserControl1.Confirm Then
            '... then confirm row
            Try
                Me.POREZController.Update()
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message) : Return False
            End Try
        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' KeyPreview lets the form see these keys before the focused control.
    ''' </summary>
    Private Sub POREZForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F3
                ' Plain F3 always runs the required-field check, even in Delete mode, unlike the
                ' Delete key. Shift+F3 outside Insert mode and other modifier combinations do
                ' nothing.
                If e.Modifiers = Keys.None Then
                    Me.Confirm(True, False)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.POREZController.Mode = VallevanMode.Insert Then
                    Me.ConfirmAndNew()
                End If
            Case Keys.Delete
                ' The Delete key confirms only in Delete mode. In any other mode the key is left
                ' alone here.
                If Me.POREZController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then
                        Me.Confirm(True, True)
                    End If
                End If

            Case Keys.Escape
                ' Escape closes without saving anything.
                Me.Visible = False : Me.Close()

        End Select
    End Sub

    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ultraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Close"
                Me.Close()

            Case "Save and Close"
                ' For example, in Delete mode this becomes Confirm(True, True), which skips the
                ' required-field check. In Update mode it becomes Confirm(True, False).
                Me.Confirm(True, Me.POREZController.Mode = VallevanMode.Delete)

            Case "Save"
                ' Save keeps the form open, so binding resumes on the same controller.
                Me.Confirm(False, False)

            Case "SaveAndNew"
                Me.ConfirmAndNew(False)

            Case "New"

                ' New and View open their popup only when the clicked tool is a PopupMenuTool.
                ' Otherwise the click does nothing.
                If TypeOf (e.Tool) Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim pt As Infragistics.Win.UltraWinToolbars.PopupMenuTool
                    pt = DirectCast(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    pt.ShowPopup()
                End If

            Case "View"

                If TypeOf (e.Tool) Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim pt As Infragistics.Win.UltraWinToolbars.PopupMenuTool
                    pt = DirectCast(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    pt.ShowPopup()
                End If


        End Select

    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        ' Messages always use a single OK button and the Information icon, including error
        ' messages from Fill and Update.
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub



#End Region
End Class
