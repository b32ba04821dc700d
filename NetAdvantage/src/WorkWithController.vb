' Holds the settings for a work-with form in a FormState object of its own, created with the
' controller. Every property reads or writes the matching FormState member. A caller sets
' SelectRow, AddTasks, FillByRow and FillByMethod before showing the form, and reads KeysRow after
' it closes.
Option Strict On
Option Explicit On
Option Infer On

Imports System.Data.SqlClient

Public Class WorkWithController

    ''' <summary>
    ''' Created once per controller and never replaced, since FormState is read-only; all properties
    ''' share this one instance.
    ''' </summary>
    Private m_FormState As New FormState

    Public ReadOnly Property FormState() As FormState
        Get
            Return m_FormState
        End Get
    End Property

    Public Property Mode() As VallevanMode
        Get
            Return Me.FormState.Mode
        End Get
        Set(ByVal Value As VallevanMode)
            Me.FormState.Mode = Value
        End Set
    End Property

    ''' <summary>
    ''' Carries the selected row back out; the Select methods in SKUPPOREZAIDOPRINOSAController read
    ''' it after the dialog closes.
    ''' </summary>
    Public Property KeysRow() As DataRow
        Get
            Return Me.FormState.KeysRow
        End Get
        Set(ByVal Value As DataRow)
            Me.FormState.KeysRow = Value
        End Set
    End Property

    Public Property ForeignKeys() As DataRow
        Get
            Return Me.FormState.ForeignKeys
        End Get
        Set(ByVal Value As DataRow)
            Me.FormState.ForeignKeys = Value
        End Set
    End Property

    Public Property SelectRow() As Boolean
        Get
            Return Me.FormState.SelectRow
        End Get
        Set(ByVal Value As Boolean)
            Me.FormState.SelectRow = Value
        End Set
    End Property

    Public Property AddTasks() As Boolean
        Get
            Return Me.FormState.AddTasks
        End Get
        Set(ByVal Value As Boolean)
            Me.FormState.AddTasks = Value
        End Set
    End Property

    Public Property FillByMethod() As String
        Get
            Return Me.FormState.FillByMethod
        End Get
        Set(ByVal Value As String)
            Me.FormState.FillByMethod = Value
        End Set
    End Property

    Public Property FillByRow() As DataRow
        Get
            Return Me.FormState.FillByRow
        End Get
        Set(ByVal Value As DataRow)
            Me.FormState.FillByRow = Value
        End Set
    End Property

End Class
