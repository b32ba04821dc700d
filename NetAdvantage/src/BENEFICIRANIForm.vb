' Hosts an edit form for one BENEFICIRANI record in insert, update or delete mode, as set on its
' BENEFICIRANIController. The constructor creates a controller in Insert mode, and it may be
' replaced through the property before the load handler runs. That handler builds the toolbar for
' the mode, fills the controller from its key row when updating or deleting, and then hands the
' controller to the embedded user control. Keyboard shortcuts and toolbar clicks both route to
' Confirm or ConfirmAndNew. These check mandatory fields, let the user control accept the input,
' and then save through the controller.
Imports Vallevan.Resources
Imports NetAdvantage.BENEFICIRANIFormUserControl
Public Class BENEFICIRANIForm
    ''' <summary>
    ''' Holds the message box caption that ShowMessage uses. It is set only in the load handler, so
    ''' it is Nothing until then.
    ''' </summary>
    Private m_FrameworkDescription As String
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        m_BENEFICIRANIController = New BENEFICIRANIController
        ' Insert is the default mode. A caller wanting Update or Delete must set Mode, or assign
        ' another controller, before the form loads.
        m_BENEFICIRANIController.Mode = VallevanMode.Insert

    End Sub

    Public Property BENEFICIRANIController() As BENEFICIRANIController
        Get
            Return m_BENEFICIRANIController
        End Get
        Set(ByVal Value As BENEFICIRANIController)
            m_BENEFICIRANIController = Value
        End Set
    End Property

    Private m_BENEFICIRANIController As BENEFICIRANIController

    Private m_Resources As System.Resources.ResourceManager = ResourcesManager.Instance

    ''' <summary>
    ''' The order matters: the toolbar is built for the mode first, then the record is filled, and
    ''' only then is the user control bound, so the control sees loaded data.
    ''' </summary>
    Private Sub BENEFICIRANIForm_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = " Beneficirani radni staž " & FormHelperClass.GetDescription(Me.BENEFICIRANIController.ForeignKeys)

        Me.m_FrameworkDescription = "Beneficirani radni staž"

        ' The first tool on the Main toolbar is reused as the confirm button, and only its caption
        ' and image change with the mode.
        Dim _konzola As Infragistics.Win.UltraWinToolbars.ButtonTool = _
            CType(ultraToolbarsManager1.Toolbars("Main").Tools(0), Infragistics.Win.UltraWinToolbars.ButtonTool)

        If Me.BENEFICIRANIController.Mode = VallevanMode.Delete Then

            _konzola.SharedProps.AppearancesSmall.Appearance.Image = 1
            _konzola.SharedProps.Caption = "Delete - " & Me.m_Resources.GetString("captiondelete")
            _konzola.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captiondelete")
        Else

            _konzola.SharedProps.Caption = "F3 - " & Me.m_Resources.GetString("captionSaveAndClose")
            _konzola.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captionSaveAndClose")

            ' Save and New is offered only when inserting, which matches the Shift+F3 check in the
            ' key handler.
            If Me.BENEFICIRANIController.Mode = VallevanMode.Insert Then
                Dim _saveandNewTool As New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAndNew")
                Me.ultraToolbarsManager1.Tools.Add(_saveandNewTool)
                _saveandNewTool.SharedProps.Caption = "Shift+F3 - " & Me.m_Resources.GetString("captionSaveAndNew")
                _saveandNewTool.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captionSaveAndNew")

                _saveandNewTool.SharedProps.AppearancesSmall.Appearance.Image = 5
                ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If


        End If

        ' Close is added in every mode. Its key "Close" is what ToolClick matches.
        Dim _Close As New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Me.ultraToolbarsManager1.Tools.Add(_Close)
        _Close.SharedProps.Caption = "Esc - " & Me.m_Resources.GetString("captionCloseweb")
        _Close.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captionCloseweb")

        _Close.SharedProps.AppearancesSmall.Appearance.Image = 1
        ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")


        ' The key column is converted to String before Fill. If Fill raises a Vallevan.Exception,
        ' the user sees the message and the method returns before the user control is bound.
        If (Me.BENEFICIRANIController.Mode = VallevanMode.Update OrElse Me.BENEFICIRANIController.Mode = VallevanMode.Delete) Then
            Try
                Me.BENEFICIRANIController.Fill(CType(Me.BENEFICIRANIController.KeysRow("IDBENEFICIRANI"), String))
            Catch _ex As Vallevan.Exception
                ShowMessage(_ex.Message)
                ' Setting DialogResult closes the form when it was shown modally.
                DialogResult = DialogResult.Cancel
                Return
            End Try
        End If
        ' The New and View relation menus are added only in Update mode, because their handlers
        ' read row 0 of the filled dataset.
        If Me.BENEFICIRANIController.Mode = VallevanMode.Update Then AddRelations()

        ' The controller must be assigned before LoadComponent so that the control binds to the
        ' current record.
        Me.BENEFICIRANIFormUserControl1.BENEFICIRANIController = Me.BENEFICIRANIController
        Me.BENEFICIRANIFormUserControl1.LoadComponent()

    End Sub

    ''' <summary>
    ''' When closeForm is False the form stays open, and binding is resumed so that further edits
    ''' continue on the saved record.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        ' Setting bezProvjereObveznihPolja skips the mandatory-field check. Delete confirmations
        ' pass True because the fields are not being edited.
        If Not bezProvjereObveznihPolja AndAlso Not Me.BENEFICIRANIFormUserControl1.ProvjeraObveznihPolja() Then
            Return
        End If

        If ConfirmForm() = True Then
            If closeForm Then
                Me.Close()
            Else
                Me.BENEFICIRANIFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        If Not bezProvjereObveznihPolja AndAlso Not Me.BENEFICIRANIFormUserControl1.ProvjeraObveznihPolja() Then
            Return
        End If

        If ConfirmForm() = True Then
            ' After a successful save, a fresh Insert-mode controller replaces the old one. It
            ' keeps the same ForeignKeys, so the next record belongs to the same parent.
            Dim _new As New BENEFICIRANIController
            _new.Mode = VallevanMode.Insert
            _new.ForeignKeys = Me.BENEFICIRANIController.ForeignKeys

            ' Copies the column extended properties from the old dataset into the new one before
            ' the user control reloads from it.
            FormHelperClass.CopyAddColumnExtendedProperty(Me.BENEFICIRANIController.DataSet, _new.DataSet)

            Me.BENEFICIRANIController = _new

            Me.BENEFICIRANIFormUserControl1.BENEFICIRANIController = Me.BENEFICIRANIController
            Me.BENEFICIRANIFormUserControl1.LoadComponent()
        End If
    End Sub

    Private Function ConfirmForm() As Boolean
        ' Moving focus onto the panel takes it off the editor that had it, so that editor's leave
        ' and validation events run before the control's Confirm reads the input.
        Me.Form_Fill_Panel.Focus()
        ' Returns False if the control rejects the input or Update raises a Vallevan.Exception.
        ' Other exceptions are not caught here.
        If Me.BENEFICIRANIFormUserControl1.Confirm Then
            Try
                Me.BENEFICIRANIController.Update()
            Catch _ex As Vallevan.Exception
                ShowMessage(_ex.Message)
                Return False
            End Try
            Return True
        Else
            Return False
        End If
    End Function

#Region "automatski kod"

    ''' <summary>
    ''' F3 saves and closes, Shift+F3 saves and starts a new record, Delete confirms only in Delete
    ''' mode, and Esc closes. Other keys are ignored.
    ''' </summary>
    Private Sub BENEFICIRANIForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F3
                If e.Modifiers = Keys.None Then
                    Me.Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.BENEFICIRANIController.Mode = VallevanMode.Insert Then
                    Me.ConfirmAndNew()
                End If
            Case Keys.Delete
                ' The Delete key with no modifiers deletes only when the form was opened in Delete
                ' mode. It skips the mandatory-field check.
                If Me.BENEFICIRANIController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then
                        Me.Confirm(True, True)
                    End If
                End If
            Case Keys.Escape
                ' Hiding the form before Close keeps it from being shown while closing runs.
                Me.Visible = False
                Me.Close()
        End Select
    End Sub

    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)

        ' The cases match on tool keys, so they must equal the keys given when the tools are
        ' created.
        Select Case e.Tool.Key
            Case "Close"
                Me.Close()
            ' In Delete mode the mandatory-field check is skipped, the same as for the Delete key.
            Case "Save and Close"
                Me.Confirm(True, Me.BENEFICIRANIController.Mode = VallevanMode.Delete)
            Case "Save"
                Me.Confirm(False)
            Case "SaveAndNew"
                Me.ConfirmAndNew(False)
            Case "New"
                ' The New and View entries only open their popups. Their child buttons do the
                ' actual work.
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim ppTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool = _
                        CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    ppTool.ShowPopup()
                End If
            Case "View"
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim ppTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool = _
                        CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    ppTool.ShowPopup()
                End If

            Case "RADNIK"
                ' Passes the first row of the BENEFICIRANI table, which is the record loaded by
                ' Fill in Update mode.
                Me.BENEFICIRANIController.AddRADNIK(Me.BENEFICIRANIController.BENEFICIRANIDataSet.BENEFICIRANI(0))
            Case "ViewRADNIK"

                Dim _workWith As New NetAdvantage.RADNIKWorkWith
                ' The RADNIK list is filled by the named method using this record's row, so it
                ' shows only entries linked to it.
                _workWith.WorkWithController.FillByMethod = "FillByIDBENEFICIRANI"
                _workWith.WorkWithController.FillByRow = Me.BENEFICIRANIController.BENEFICIRANIDataSet.BENEFICIRANI(0)
                _workWith.WorkWithController.AddTasks = True

                ' ShowDialog blocks until the list closes. The dialog is then disposed here,
                ' because a form shown modally is not disposed when it closes.
                _workWith.ShowDialog()
                _workWith.Dispose()

        End Select

    End Sub

#End Region

    ''' <summary>
    ''' Uses the framework description as the caption, so messages shown before the form loads have
    ''' no caption.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''custom code koji dodaje odgovarajuce menu stavke
    Private Sub AddRelations()

        ' This one variable is reused for both RADNIK buttons. They share a caption and are told
        ' apart only by their keys, "RADNIK" and "ViewRADNIK".
        Dim confirmTool As Infragistics.Win.UltraWinToolbars.ButtonTool

        Dim tlb As Infragistics.Win.UltraWinToolbars.UltraToolbar = _
            Me.ultraToolbarsManager1.Toolbars("Main")

        '''''''''new'''''''''''''''
        Dim newPopup As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("New")
        newPopup.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.None
        newPopup.SharedProps.Caption = Me.m_Resources.GetString("captionNew")
        newPopup.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captionNew")
        newPopup.SharedProps.AppearancesSmall.Appearance.Image = 2
        ' A tool must be registered in the manager's Tools collection before AddTool can place it
        ' on a toolbar by its key.
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {newPopup})

        tlb.Tools.AddTool(newPopup.Key)

        confirmTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RADNIK")
        confirmTool.SharedProps.Caption = "RADNIK"
        confirmTool.SharedProps.CustomizerCaption = "RADNIK"
        confirmTool.SharedProps.AppearancesSmall.Appearance.Image = 3
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {confirmTool})
        ' The same registered button becomes the child item of the New popup. Clicking it raises
        ' ToolClick with key "RADNIK".
        newPopup.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {confirmTool})


        ''''''''''''''''view''''''''''''''''''''''
        Dim viewPopup As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
        viewPopup.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.None
        viewPopup.SharedProps.Caption = Me.m_Resources.GetString("captionView")
        viewPopup.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captionView")
        viewPopup.SharedProps.AppearancesSmall.Appearance.Image = 4
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {viewPopup})

        tlb.Tools.AddTool(viewPopup.Key)

        ' This button goes under the View popup. Its key "ViewRADNIK" opens the RADNIK list for
        ' this record.
        confirmTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewRADNIK")
        confirmTool.SharedProps.Caption = "RADNIK"
        confirmTool.SharedProps.CustomizerCaption = "RADNIK"
        confirmTool.SharedProps.AppearancesSmall.Appearance.Image = 3
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {confirmTool})
        viewPopup.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {confirmTool})


    End Sub
End Class
