Imports Microsoft.Web.WebView2.Core


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripButton19 As ToolStripButton
    Friend WithEvents ToolStripButton22 As ToolStripButton
    Friend WithEvents ToolStripComboBox1 As ToolStripComboBox
    Friend WithEvents ToolStripButton23 As ToolStripButton
    Friend WithEvents ToolStripButton24 As ToolStripButton
    Friend WithEvents ToolStripButton25 As ToolStripButton
    Friend WithEvents WebView22 As Microsoft.Web.WebView2.WinForms.WebView2
    Friend WithEvents ToolStrip9 As ToolStrip
    Friend WithEvents ToolStripLabel5 As ToolStripLabel
    Friend WithEvents RichTextBox2 As RichTextBox
    Friend WithEvents ToolStripButton27 As ToolStripButton
    Friend WithEvents ToolStripButton28 As ToolStripButton

    ''' <summary>
    ''' Declared with no As clause, so it is typed Object; arithmetic on it is late bound and fails
    ''' at run time if it holds a non-numeric value.
    ''' </summary>
    Dim seconds
    ''' <summary>
    ''' Both bounds are 1, so a range built from minChars to maxChars covers a single value.
    ''' </summary>
    Const minChars = 1
    Const maxChars = 1
    ''' <summary>
    ''' The start of the timer shown in Label10 and Label22; DateTime.MinValue until assigned.
    ''' </summary>
    Dim startTime As DateTime
    ''' <summary>
    ''' Nothing until assigned, which is not the same as an empty string.
    ''' </summary>
    Dim strSave As String
    ''' <summary>
    ''' Also typed Object, with the same late-bound behaviour as seconds.
    ''' </summary>
    Dim lblCounter
    ''' <summary>
    ''' The number of answers given, shown in Label27.
    ''' </summary>
    Dim answerCount As Integer
    ''' <summary>
    ''' Shared, so one generator is created per process and every Form1 instance draws from the same
    ''' sequence. Random is not thread-safe, so call it from one thread only.
    ''' </summary>
    Private Shared prng As New Random()

    ''' <summary>
    ''' Every control field is Nothing until InitializeComponent returns, so code that touches
    ''' controls must come after it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form release its handle and controls even when
        ' components.Dispose throws.
        Try
            ' When disposing is False the call comes from finalization, and other managed objects
            ' must not be touched then. components stays Nothing when the designer adds nothing
            ' that needs a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
