''' <summary>
''' Table-driven checks that ClsDisplaySize.Check turns a window width and height into a layout
''' size, a zoom level and an orientation.
''' </summary>
Public Class ClsDisplaySizeTests

    ''' <summary>
    ''' For example, 800x600 picks a 640x480 horizontal layout at zoom 2, and 200x200 gets 150x150
    ''' at zoom 0.
    ''' </summary>
    <Theory>
    <InlineData(200, 200, 150, 150, 0, ClsDisplaySize.Style.vertical)>
    <InlineData(240, 100, 240, 320, 1, ClsDisplaySize.Style.vertical)>
    <InlineData(300, 1000, 320, 240, 1, ClsDisplaySize.Style.Horizontal)>
    <InlineData(480, 640, 480, 640, 2, ClsDisplaySize.Style.vertical)>
    <InlineData(800, 600, 640, 480, 2, ClsDisplaySize.Style.Horizontal)>
    Sub CheckPicksLayoutForWindow(w As Integer, h As Integer, width As Integer, height As Integer,
                                  zoom As Integer, type As ClsDisplaySize.Style)
        Dim size As New ClsDisplaySize()
        size.Check(w, h)

        Assert.Equal(width, size.Width)
        Assert.Equal(height, size.Height)
        Assert.Equal(zoom, size.Zoom)
        Assert.Equal(type, size.Type)
    End Sub

End Class
