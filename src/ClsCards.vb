''' <summary>
''' Holds one card's number, suit, a five-slot integer table and a three-valued state, all starting
''' at zero or NON unless the two-argument constructor supplies number and suit. Callers read and
''' write everything through properties, and the table is the default property, so an instance can
''' be indexed directly as card(i).
''' </summary>
Public Class ClsCards

    Enum stateCards
        NON
        URA
        OMOTE
    End Enum

    Dim m_no As Integer
    Dim m_suit As Integer
    ''' <summary>
    ''' Upper bound 4 gives five slots, indices 0 to 4.
    ''' </summary>
    Dim m_index(4) As Integer
    Dim m_state As stateCards
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="n">番号</param>
    ''' <param name="s">スート</param>
    Public Sub New(ByVal n As Integer, ByVal s As Integer)
        m_no = n
        m_suit = s
        For i = 0 To m_index.Length - 1
            m_index(i) = 0
        Next
        m_state = stateCards.NON
    End Sub
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        m_no = 0
        m_suit = 0
        For n = 0 To m_index.Length - 1
            m_index(n) = 0
        Next
        m_state = stateCards.NON
    End Sub
    ''' <summary>
    ''' 番号
    ''' </summary>
    ''' <returns>番号</returns>
    Public Property No As Integer
        Set(value As Integer)
            m_no = value
        End Set
        Get
            Return m_no
        End Get
    End Property
    ''' <summary>
    ''' スート
    ''' </summary>
    ''' <returns>スート</returns>
    Public Property Suit As Integer
        Get
            Return m_suit
        End Get
        Set(value As Integer)
            m_suit = value
        End Set
    End Property
    ''' <summary>
    ''' 添え字
    ''' </summary>
    Default Public Property Index(no As Integer) As Integer
        Get
            ' Out-of-range reads fall back to slot 0, so card(7) returns the same value as card(0)
            ' rather than throwing.
            If no >= 0 AndAlso no < m_index.Length Then
                Return m_index(no)
            End If
            Return m_index(0)
        End Get
        Set(value As Integer)
            ' Out-of-range writes are silently dropped, leaving all five slots unchanged.
            If no >= 0 AndAlso no < m_index.Length Then
                m_index(no) = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' 状態
    ''' </summary>
    ''' <returns>状態</returns>
    Public Property State As stateCards
        Set(value As stateCards)
            m_state = value
        End Set
        Get
            Return m_state
        End Get
    End Property

End Class
