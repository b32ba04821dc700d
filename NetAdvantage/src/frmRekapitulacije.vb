' Declares a Windows Forms form as a partial class: a set of private string fields, a constructor,
' a disposal override and Infragistics tab, grid, combo, numeric-editor and button controls
' alongside standard panels, labels and check boxes. Construction runs the base Form constructor
' first and then InitializeComponent. Dispose releases the shared components container only on an
' explicit dispose, then always hands off to the base Form. Event handlers can attach to the
' controls through their WithEvents declarations.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinExplorerBar

Imports System.Data.SqlClient

Partial Public Class frmRekapitulacije
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Initialized to an empty string so it is never Nothing. The seven fields below have no
    ''' initializer and stay Nothing until assigned.
    ''' </summary>
    Dim odabrani As String = ""
    ''' <summary>
    ''' While still Nothing, these work with VB's &amp; operator, which treats Nothing as an empty
    ''' string, but a member call such as .Trim on them throws NullReferenceException.
    ''' </summary>
    Dim NAZIV_FIRME As String
    Dim ADRESA_FIRME As String
    Dim ADRESA_FIRME2 As String
    Dim TELEFON As String
    Dim FAX As String
    Dim MATICNIBROJ As String
    Dim BROJRACUNA As String

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' VB requires MyBase.New to be the first statement, so the base Form exists before
    ''' InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components field can be Nothing, so the check avoids a NullReferenceException. When
        ' disposing is False, as on the finalizer path, the container is not touched because it
        ' may already be finalized.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base Form always releases its own resources, whatever the
        ' branch above did.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With Friend WithEvents, Handles clauses in this class can bind to these controls, and other
    ''' code in the same assembly can reach them directly.
    ''' </summary>
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Button9 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Button4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnNetoSvima As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnBrutoSvima As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button5 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnRadniciUObracunu_OznaciSve As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnRadniciUObracunu_SkiniOznake As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Button10 As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' Declared Private rather than Friend, so only this class can reach this grid. The same
    ''' applies to the other Private grids and combos below.
    ''' </summary>
    Private WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents ucboNetoElementi As Infragistics.Win.UltraWinGrid.UltraCombo
    Private WithEvents ucboBrutoElementi As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents UltraGrid3 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ubtnDetaljiUnos As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnDetaljiIzmjena As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ubtnDetaljiBrisanje As Infragistics.Win.Misc.UltraButton
    Friend WithEvents utabRadnikZaduzenja As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents ugrdNeto As Infragistics.Win.UltraWinGrid.UltraGrid
    ''' <summary>
    ''' Numeric editors hold typed numeric values, unlike plain text boxes that would need parsing.
    ''' </summary>
    Friend WithEvents unePostotak As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents uneIznosi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents ugrdBruto As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents ugrdObustave As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents ugrdOlaksice As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabControl2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
#End Region

End Class
