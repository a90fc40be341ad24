' Stand-in for the WebView2 browser control, used where the real package cannot run (Mono).
' It renders no page: it keeps the navigation history, raises NavigationCompleted after each
' navigation and draws the current address as text, so the screen shows which page is open.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.Web.WebView2.Core

    Public Class CoreWebView2NavigationCompletedEventArgs
        Inherits EventArgs
    End Class

End Namespace

Namespace Microsoft.Web.WebView2.WinForms

    Public Class WebView2
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly history As New List(Of Uri)
        Private current As Integer = -1

        Public Event NavigationCompleted As EventHandler(Of Core.CoreWebView2NavigationCompletedEventArgs)

        Public Property AllowExternalDrop As Boolean
        Public Property CreationProperties As Object
        Public Property ZoomFactor As Double = 1.0R

        Public Property DefaultBackgroundColor As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property

        ''' <summary>The page shown; setting it navigates there and drops the forward history.</summary>
        Public Property Source As Uri
            Get
                If current < 0 Then Return Nothing
                Return history(current)
            End Get
            Set(value As Uri)
                history.RemoveRange(current + 1, history.Count - current - 1)
                history.Add(value)
                ShowEntry(current + 1)
            End Set
        End Property

        Public Sub GoBack()
            If current > 0 Then ShowEntry(current - 1)
        End Sub

        Public Sub GoForward()
            If current < history.Count - 1 Then ShowEntry(current + 1)
        End Sub

        ''' <summary>Shows the current page again, as a new navigation to it.</summary>
        Public Sub Reload()
            ShowEntry(current)
        End Sub

        ''' <summary>Navigations complete at once here, so there is never one to stop.</summary>
        Public Sub [Stop]()
        End Sub

        Private Sub ShowEntry(index As Integer)
            current = index
            Invalidate()
            RaiseEvent NavigationCompleted(Me, New Core.CoreWebView2NavigationCompletedEventArgs())
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Source IsNot Nothing Then
                TextRenderer.DrawText(e.Graphics, Source.AbsoluteUri, Font, ClientRectangle, ForeColor, TextFormatFlags.WordBreak)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
