''' <summary>
''' Renders a web page into a bitmap sized to the page body. StartSnap creates a browser for a URL
''' and waits for it to finish loading. StartSnap22 takes a browser the caller has already loaded.
''' Both pass the browser to DoSnap, which resizes it and draws it, and then they dispose of the
''' browser.
''' </summary>
Public Class WebSnap
    Public Function StartSnap(ByVal Url As String) As Bitmap
        Dim m_oBrowser As WebBrowser = Me.LoadPage(Url)
        Dim m_bmp As Bitmap
        Try
            m_bmp = Me.DoSnap(m_oBrowser)
        Finally
            m_oBrowser.Dispose()
        End Try
        Return m_bmp

    End Function
    ''' <summary>
    ''' The browser passed in is disposed here, so the caller must not use it afterwards.
    ''' </summary>
    Public Function StartSnap22(ByVal Url As WebBrowser) As Bitmap
        Dim m_oBrowser As WebBrowser = Url
        Dim m_bmp As Bitmap = Me.DoSnap(m_oBrowser)
        m_oBrowser.Dispose()
        Return m_bmp

    End Function
    Private Function LoadPage(ByVal Url As String) As WebBrowser
        Dim m_oBrowser As New WebBrowser
        m_oBrowser.ScrollBarsEnabled = False
        m_oBrowser.Navigate(Url)
        ' Pumping messages lets navigation progress on this thread. The loop has no timeout.
        While m_oBrowser.ReadyState <> WebBrowserReadyState.Complete
            Application.DoEvents()
        End While

        Return m_oBrowser
    End Function
    Private Function DoSnap(ByVal Browser As WebBrowser) As Bitmap
        Dim m_oDoc As HtmlDocument = Browser.Document
        ' Adds a 10 pixel margin; for example, an offsetHeight of 800 gives 810.
        Dim m_iOffsetHeight As Integer = Convert.ToInt32(m_oDoc.Body.GetAttribute("offsetHeight")) + 10
        Dim m_iOffsetWidth As Integer = Convert.ToInt32(m_oDoc.Body.GetAttribute("offsetWidth")) + 10

        Browser.Height = m_iOffsetHeight
        Browser.Width = m_iOffsetWidth

        Dim m_bmp As New Bitmap(m_iOffsetWidth, m_iOffsetHeight)
        ' The new rectangle starts at 0,0, so drawing begins at the browser's top-left corner.
        Dim m_DrawRect As Drawing.Rectangle = New Rectangle
        m_DrawRect.Width = m_iOffsetWidth
        m_DrawRect.Height = m_iOffsetHeight
        Browser.DrawToBitmap(m_bmp, m_DrawRect)
        Return m_bmp
    End Function
End Class
