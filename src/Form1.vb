' Declares a Windows Forms window with three buttons, several labels and a text box, plus
' form-level integer, string and control arrays held as shared state for the form's methods. The
' constructor builds the controls through InitializeComponent, and Dispose releases the designer
' container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmd03ReStart As System.Windows.Forms.Button
    Friend WithEvents cmd02Start As System.Windows.Forms.Button
    Friend WithEvents cmd10End As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblATx22y09 As System.Windows.Forms.Label
    Friend WithEvents lblATx44y09 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblATx55y09 As System.Windows.Forms.Label
    Friend WithEvents lblATx77y09 As System.Windows.Forms.Label
    Friend WithEvents lblATx88y09 As System.Windows.Forms.Label
    Friend WithEvents lblATx09y11 As System.Windows.Forms.Label
    Friend WithEvents lblATx09y22 As System.Windows.Forms.Label
    Friend WithEvents lblATx09y44 As System.Windows.Forms.Label
    Friend WithEvents lblATx09y55 As System.Windows.Forms.Label
    Friend WithEvents lblATx09y77 As System.Windows.Forms.Label
    Friend WithEvents lblATx09y88 As System.Windows.Forms.Label
    Friend WithEvents txtDataN As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

    ''' <summary>
    ''' In VB a bound of 9 gives indices 0 through 9, so each dimension holds 10 elements.
    ''' </summary>
    Dim QI(9, 9) As Integer
    Dim QP(9, 9) As Integer
    Dim Que(9, 9) As String
    Dim DTAna(9, 9, 9) As Integer
    Dim NE(9, 9, 9) As Integer
    ''' <summary>
    ''' The last dimension runs 0 through 5, giving six entries per cell.
    ''' </summary>
    Dim DTAdd(9, 9, 5) As Integer
    Dim TextS As String
    Dim language As String
    Dim startpush As String
    ''' <summary>
    ''' These control arrays have no bounds yet, so they must be sized or assigned before any
    ''' indexing.
    ''' </summary>
    Dim TBAns(,) As TextBox
    Dim TBAdd(,) As TextBox
    Dim TBQue(,) As TextBox
    Dim TBAna(,,) As Label

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs the base Dispose even if disposing the container throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
