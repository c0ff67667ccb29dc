Imports System
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Resources


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region "Variable setting"

    'Public variable for drawing and transformation'élments de base de travail 
    Private Zoom_x = 1
    ''' <summary>
    ''' Without As, Zoom_y and the Transform and Ordinate fields (and Zoom_x above) are Object
    ''' fields holding a boxed Integer. Option Infer does not apply to fields, so every sum or
    ''' product on them is resolved at run time, and assigning a Double stores a Double.
    ''' </summary>
    Private Zoom_y = 1
    Private Transform_x = 0
    Private Transform_y = 0
    Private Ordinate_x = 0
    Private Ordinate_y = 0
    Private x1 As Integer
    Private y1 As Integer
    'DRAW VBLE
    Private Drawflag As Boolean = False
    Private Moveflag As Boolean = False
    Private MyGraphics As Graphics
    Private BPen, BPen2, BPen3, BPenLine As Pen
    ''' <summary>
    ''' As a field, the reader keeps its file open between calls until it is closed.
    ''' </summary>
    Private FiletoPrint As StreamReader
#End Region

#Region "Form_Main creation"

    ' contructeur
    Public Sub New()
        ' creer le stylo bleu
        BPen = New Pen(Color.Black, 1)
        ' The pens are built before InitializeComponent so that a handler raised while the
        ' designer code sets control properties already finds them. Their widths of 1, 2 and 3 are
        ' in world units, so a scale set on the Graphics widens them too. At a scale of 2, BPen3
        ' draws 6 pixels wide.
        BPen2 = New Pen(Color.Black, 2)
        BPen3 = New Pen(Color.Black, 3)
        BPenLine = New Pen(Color.MidnightBlue, 1)
        ' Cet appel est requis par le concepteur.
        InitializeComponent()
    End Sub

#End Region

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The disposing flag is False on the finalizer path, where other managed objects, the
            ' container included, must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                ' This disposes only the components the designer created with this container as
                ' their owner.
                components.Dispose()
            End If
        Finally
            ' This is in Finally so the base form still releases its window handle and child
            ' controls when components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le concepteur Windows Form
    Private components As System.ComponentModel.IContainer

#Region "Variable Set Up"

    'élément de base avec lesquels on travail 
    Friend WithEvents Button_ZoomIn2 As System.Windows.Forms.Button
    Friend WithEvents Button_ZoomOut2 As System.Windows.Forms.Button
    Friend WithEvents Button_DXF As System.Windows.Forms.Button
#End Region

End Class
