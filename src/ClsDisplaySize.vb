''' <summary>
''' Maps a client width and height onto one of five fixed layouts, storing the chosen width, height,
''' zoom step and portrait or landscape style for callers to read back. Check picks the first band
''' that matches, testing width in rising order, and the constructor's 320 by 240 zoom-1 values
''' stand until Check or a property setter replaces them.
''' </summary>
Public Class ClsDisplaySize

    Enum Style
        vertical
        Horizontal
    End Enum

    Dim m_zoom As Integer
    Dim m_type As Style
    Dim m_h As Integer  '画面縦
    Dim m_w As Integer     '画面幅
    Sub Check(ByVal w As Integer, ByVal h As Integer)

        ''最低Ｗ枠サイズ In 240x240
        If (w < 240) And (h < 240) Then
            m_w = 150
            m_h = 150
            m_zoom = 0
            m_type = Style.vertical
            Exit Sub
        End If

        'QVGA In 240x320
        If w <= 240 Then
            m_w = 240
            m_h = 320
            m_zoom = 1
            m_type = Style.vertical
            Exit Sub
        End If

        'QVGA In 320x240
        If w <= 320 Then
            m_w = 320
            m_h = 240
            m_zoom = 1
            m_type = Style.Horizontal
            Exit Sub
        End If

        'VGA In 480x640
        If w <= 480 Then
            m_w = 480
            m_h = 640
            m_zoom = 2
            m_type = Style.vertical
            Exit Sub
        End If

        'VGA In 640x480
        m_w = 640
        ' Reached by any width over 480, so a width of 800 gives 640 by 480 at zoom 2.
        m_h = 480
        m_zoom = 2
        m_type = Style.Horizontal
    End Sub
    Sub New()
        m_zoom = 1
        m_type = Style.vertical
        m_h = 240
        m_w = 320
    End Sub
    Public Property Zoom As Integer
        Set(value As Integer)
            m_zoom = value
        End Set
        Get
            Return m_zoom
        End Get
    End Property
    Public Property Type As Style
        Set(value As Style)
            m_type = value
        End Set
        Get
            Return m_type
        End Get
    End Property
    Public Property Height As Integer
        Set(value As Integer)
            m_h = value
        End Set
        Get
            Return m_h
        End Get
    End Property
    Public Property Width As Integer
        Set(value As Integer)
            m_w = value
        End Set
        Get
            Return m_w
        End Get
    End Property

End Class
