Imports System.Threading
Public Class SplashForm
	Inherits System.Windows.Forms.Form
    Public B As Integer

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
		MyNew()
	End Sub

	' Code in VB.NET for application splash form

	Private Delegate Sub ShowProgressDelegate(ByVal Progress As Integer, ByVal Total As Integer)

	Private m_Thread As Thread
	Private m_StartTicks As Integer

	'***IMPORTANT***
	' Member m_animationcontrol is of UserControl-derived type AnimationControl,
	' it is provided in the source, but is not part of application
	Private m_AnimationControl As AnimationControl

	Private Sub MyNew()

		'Record time at start up.
		m_StartTicks = System.Environment.TickCount

	End Sub
	' Public entry point to show the Splash screen, on the caller's window thread: Mono's windows and
	' drawing (timers, caret, fonts) are not safe for a second one, and the program died at random later.
	Public Sub AsyncShow()

		Me.Show()

	End Sub
	' thread procedure which instantiates, initializes, and starts up
	' this Splash screen form.
	' The call to Application.Run() should not return until we are ready to get rid of the
	' Splash Screen and get on with showing the app main form
	Private Sub ThreadMain()
		System.Windows.Forms.Application.Run(Me)
	End Sub
	' public entry point called by app code when app main form is ready to paint
	' and we are ready to get rid of Splash Screen
	Public Sub AsyncClose()
		' Callers on another thread are re-posted to the thread that owns the window.
		If MyBase.InvokeRequired Then
			MyBase.BeginInvoke(New MethodInvoker(AddressOf Me.AsyncClose))
		Else
			' The flag is raised only for this one Close, which runs OnClosing on this same call,
			' so later close requests are cancelled again.
			m_CloseByCode = True
			MyBase.Close()
			m_CloseByCode = False
		End If
	End Sub
	' Public entry point called by app code while loading and initializing,
	' Hopefully we'll be lively enough to display this progress
	Public Sub AsyncShowProgress(ByVal Progress As Integer, ByVal Total As Integer)
		If MyBase.InvokeRequired Then
			MyBase.BeginInvoke(New ShowProgressDelegate(AddressOf Me.AsyncShowProgress), New Object() {Progress, Total})
		End If

	End Sub
	Private Sub tmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr.Tick
	End Sub
	Private m_CloseByCode As Boolean

	Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
		MyBase.OnClosing(e)

		' Every close not made through AsyncClose is cancelled, including Alt+F4, so the button (or
		' a missing news file) is the only way out.
		e.Cancel = Not m_CloseByCode
	End Sub
	Private Class AnimationControl
		Inherits Control

		Public Sub New()
			Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
			Me.SetStyle(ControlStyles.UserPaint, True)
			Me.SetStyle(ControlStyles.DoubleBuffer, True)
			Me.SetStyle(ControlStyles.ResizeRedraw, True)
		End Sub

		''' <summary>
		''' OnPaint clears the whole area, so skipping the background avoids flicker.
		''' </summary>
		Protected Overrides Sub OnPaintBackground(ByVal pevent As PaintEventArgs)
			' no action, this prevents background painting
		End Sub

		Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)

			Dim g As Graphics

			g = e.Graphics

			g.Clear(Color.Black)

			Dim A As Integer
			' The ball bounces once per 1.0 of TimeStamp. At 0 it sits at Height - 15, which is
			' the bottom. At 0.5 it reaches 0, the top.
			A = CInt((Me.Height - 15) * (1 - System.Math.Abs(System.Math.Sin(m_TimeStamp * System.Math.PI))))
			g.FillEllipse(Brushes.Green, (Me.Width \ 2) - 15, A, 15, 15)

		End Sub

		Private m_TimeStamp As Double

		Public Property TimeStamp() As Double
			Get
				Return Me.m_TimeStamp
			End Get
			Set(ByVal Value As Double)
				Me.m_TimeStamp = Value
				Me.Invalidate()
			End Set
		End Property


	End Class

	Private Sub SplashForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim fileName As String
		Dim putanja As String

		tmr.Enabled = True

		' Dir returns "" when osql.exe is absent. The file is then taken from the parent of the
		' current directory, e.g. "..\novosti.txt" instead of "novosti.txt".
		If Dir(g_sAppPath + "osql.exe") <> "" Then
			putanja = ""
		Else
			putanja = ".." & System.IO.Path.DirectorySeparatorChar
		End If

		fileName = putanja + "novosti.txt"

		If System.IO.File.Exists(fileName) = True Then

			' Create an instance of StreamReader to read from a file.
			Using sr As System.IO.StreamReader = System.IO.File.OpenText(fileName)
				RichTextBox1.Text = sr.ReadToEnd()
			End Using

		Else

			Me.AsyncClose()

		End If

	End Sub

	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
		Me.AsyncClose()
	End Sub

End Class
