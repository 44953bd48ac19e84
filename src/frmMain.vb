' Defines the main window as a Windows Forms form whose controls sit on a tab control with three
' pages, alongside form-level fields for images, numeric settings and PowerPoint shape ranges.
' Because these fields are declared at form level rather than inside a method, every member of the
' partial class shares them and they keep their values for the form's lifetime. The constructor
' builds the base form first and then runs InitializeComponent. Disposal releases the designer's
' component container before handing off to the base form.
Imports System.Drawing.Imaging
Imports System.Drawing
Imports Microsoft.Office.Interop
Imports System.ComponentModel


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the container throws, so the
        ' form's own resources are still released.
        Try
            ' Managed members may only be touched when disposing is True. When it is False, the
            ' call comes from finalization and those objects may already be collected. The Nothing
            ' check covers a form that never received a component container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with a Handles clause bind to these controls, and assigning
    ''' a new control to the field moves those bindings to it.
    ''' </summary>
    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents TabPageManual As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3DButton As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3DStatus As System.Windows.Forms.TabPage
    Friend WithEvents cmdBackgrounds As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtBackgrounds As System.Windows.Forms.TextBox
    Friend WithEvents cmdGraphics As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtGraphics As System.Windows.Forms.TextBox
    Friend WithEvents cmdSlidersBackground As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdButtonsNorm As System.Windows.Forms.Button
    Friend WithEvents txtSliders As System.Windows.Forms.TextBox
    Friend WithEvents txtButtons As System.Windows.Forms.TextBox
    Friend WithEvents cmdSlidersButton As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdButtonsPressed As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents optScaleToSlide As System.Windows.Forms.RadioButton
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents PicPressed As System.Windows.Forms.PictureBox
    Friend WithEvents PicNormal As System.Windows.Forms.PictureBox
    Friend WithEvents PicText As System.Windows.Forms.PictureBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtStatusDisplacement As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents picButton As System.Windows.Forms.PictureBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cmdStatusButtonPair As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtStatusButtonPair As System.Windows.Forms.TextBox
    Friend WithEvents cmdTools As System.Windows.Forms.Button
    Friend WithEvents lbl_Program_ID As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents PicResultPressed As System.Windows.Forms.PictureBox
    Friend WithEvents picResultNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picStatusResultNormal As System.Windows.Forms.PictureBox
    Friend WithEvents picStatusResultPressed As System.Windows.Forms.PictureBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label

    ''' <summary>
    ''' With no As clause this field is Object, so any use of it is late bound.
    ''' </summary>
    Dim objPNG
    Dim imgClipboard As Image 'Clipboard as Image
    Dim imgResult As Image
    ''' <summary>
    ''' Starts as Nothing; any code that reads it before an image is assigned must check for that.
    ''' </summary>
    Dim imgSelected As Image  'internes Bildobjekt

    Dim mbImagePresent As Boolean = False
    
    ''' <summary>
    ''' In VB.NET the single As Integer types all four names, so each starts at 0.
    ''' </summary>
    Dim iTranspTop, iTranspBottom, iTranspLeft, iTranspRight As Integer

    Dim iShape1Height As Integer
    Dim iShape1Width As Integer

    ''' <summary>
    ''' COM interop objects from the Office library; they stay Nothing until assigned.
    ''' </summary>
    Dim mShapeRangeButton As PowerPoint.ShapeRange  'a shape range of shpes to be handled as Buttons (Shape names)
    Dim mShapeRangeText As PowerPoint.ShapeRange    'a shape range of shpes to be handled as Text  (Shape names)
    Dim mShapeRangeNormal As PowerPoint.ShapeRange
    Dim mShapeRangePressed As PowerPoint.ShapeRange

    Dim imgTemp As Image

    'Constructor
    Public Sub New()

        ' The base Form must be constructed before InitializeComponent creates the controls and
        ' adds them to it.
        MyBase.New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

    End Sub
End Class
