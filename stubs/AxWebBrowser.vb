' Stand-in for the Internet Explorer WebBrowser control (an ActiveX renderer reached through COM,
' not to be had here). It renders and fetches nothing: it keeps the addresses it was sent to and
' shows the one it is at as its text.
Namespace AxSHDocVw

    Public Class AxWebBrowser
        Inherits Label
        Implements System.ComponentModel.ISupportInitialize

        Public Const HomeURL As String = "about:blank"

        Private history As New System.Collections.Generic.List(Of String)
        Private position As Integer = -1

        Public Property OcxState As AxHost.State

        Public ReadOnly Property LocationURL As String
            Get
                If position < 0 Then Return ""
                Return history(position)
            End Get
        End Property

        Public Sub Navigate(ByVal url As String)
            history.RemoveRange(position + 1, history.Count - position - 1)
            history.Add(url)
            MoveTo(history.Count - 1)
        End Sub

        Public Sub GoBack()
            MoveTo(position - 1)
        End Sub

        Public Sub GoForward()
            MoveTo(position + 1)
        End Sub

        Public Sub GoHome()
            Navigate(HomeURL)
        End Sub

        Public Sub [Stop]()
        End Sub

        Private Sub MoveTo(ByVal index As Integer)
            If index < 0 OrElse index >= history.Count Then
                Throw New InvalidOperationException("There is no page to go to.")
            End If
            position = index
            Text = LocationURL
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
