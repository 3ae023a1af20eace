' Stand-in for Internet Explorer's WebBrowser ActiveX control (AxSHDocVw.AxWebBrowser): there is no COM here.
' It fetches nothing; it keeps the address it was sent to and paints it, so that a person sees which site is up.

Public Class AxWebBrowser
    Inherits Control
    Implements ISupportInitialize

    Private StrLocationURL As String = ""

    Public Property OcxState As AxHost.State

    Public ReadOnly Property LocationURL() As String
        Get
            Return StrLocationURL
        End Get
    End Property

    Public Sub Navigate(ByVal URL As String)
        ' An address without a scheme gets http://, as a browser reports it.
        StrLocationURL = New UriBuilder(URL).Uri.AbsoluteUri
        Invalidate()
    End Sub

    Public Sub [Stop]()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        e.Graphics.Clear(Color.White)
        TextRenderer.DrawText(e.Graphics, StrLocationURL, Font, ClientRectangle, Color.Black)
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class
