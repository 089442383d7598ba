' Declares the designer-generated half of a Windows Forms form: its labels, text boxes, a button,
' grid columns and menu items, plus private numeric state held as scalars and small preset arrays.
' The constructor builds the controls through InitializeComponent. Dispose tears down the designer
' component container before the base form.
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CARGO
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base form's Dispose still runs if disposing the component
        ' container throws.
        Try
            ' The container is released only on an explicit Dispose (disposing True), and only if
            ' InitializeComponent created one; otherwise it stays Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach through Handles clauses, and Friend exposes each
    ''' control to other code in the same assembly; each field is Nothing until InitializeComponent
    ''' assigns it.
    ''' </summary>
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents mindrafttxt As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents maxdrafttxt As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Bonjmaxtxt As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Bonjmintxt As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Crossmaxtxt As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Crossmintxt As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Mdisplazmaxtxt As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Mdisplazmintxt As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Particularsbtn As System.Windows.Forms.Button
    ''' <summary>
    ''' Grid column fields are assigned when the designer builds the grid, so they hold no columns
    ''' before the constructor runs.
    ''' </summary>
    Friend WithEvents Column0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ppg1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ppg2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeshPropertiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShipsParticularsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Itertxt As System.Windows.Forms.TextBox
    Friend WithEvents Vbtxt As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents GZMtxt As System.Windows.Forms.TextBox
    Friend WithEvents DYNtxt As System.Windows.Forms.TextBox
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Like every Double field here, these start at 0 until code assigns them.
    ''' </summary>
    Private g, desplaz, PpG, TtG, KG, LcG, Mtu, KM, GM As Double 'Dimensionless BOUYANCY parameters
    Private nombre, funcion, sinputline As String 'support variables

    Private tcolor As Color
    ''' <summary>
    ''' In Visual Basic, New Double(1) {} sets the upper bound, not the length, so each such array
    ''' holds two zeros (indices 0 and 1) until it is resized.
    ''' </summary>
    Private cuads() As Double = New Double(1) {}
    ''' <summary>
    ''' The bounds give a 2 by 2 array, with indices 0 to 1 in each dimension, all zero.
    ''' </summary>
    Private bonj(,) As Double = New Double(1, 1) {}
    Private Ola() As Double = New Double(1) {}
    Private Ola2() As Double = New Double(1) {}
    Private areas() As Double = New Double(1) {}
    Private BlockCG() As Double = New Double(1) {}
    Private PesoCarg() As Double = New Double(1) {}
    Private pesosL() As Double = New Double(1) {}
    Private PesoTOT() As Double = New Double(1) {}
    ''' <summary>
    ''' Integer fields start at 0.
    ''' </summary>
    Private bony, bonx, dimensionM, cargado As Integer
    Private fase, LBW, Despw, Vw As Double
    Private vols() As Double = New Double(1) {}
    Private FcorreccionDesp As Double
    Private FuerzNet() As Double = New Double(1) {}
    Private FuerzNet2() As Double = New Double(1) {}
    Private tors() As Double = New Double(1) {}
    Private torsT() As Double = New Double(1) {}
    Private Cort() As Double = New Double(1) {}
    Private Flect() As Double = New Double(1) {}
    Private PressForce() As Double = New Double(1) {}
    Private flag0 As Integer
    Private inch, incz, alfa2, asiento, incL, precision, incremento_altura As Double
    ''' <summary>
    ''' Holds 2 rows (0 to 1) by 3 columns (0 to 2), six zeros in all.
    ''' </summary>
    Private rotdata(,) As Double = New Double(1, 2) {}
    Private signo, sign1, K, flagbucle As Integer
    Private rotinc As Integer
    Private err, aceleracion, az As Double
    ''' <summary>
    ''' Shared, so every CARGO instance uses one counter, and opening a new form does not reset it.
    ''' </summary>
    Private Shared torsioncont As Integer
    Private extension As String

    ''' <summary>
    ''' InitializeComponent must run first, because every control field above is Nothing until it
    ''' does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
