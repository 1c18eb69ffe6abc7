' Persists a high score and a UserStyle as one comma-separated text line in a file whose name
' defaults to data.dat. SaveData writes the current property values and LoadData parses them back,
' each reporting success as a Boolean.
Imports System.IO
Public Class ClsDatFile
    Private fileNameDat_ As String = "data.dat"
    Property fileNameDat() As String
        Get
            Return fileNameDat_
        End Get
        Set(ByVal Value As String)
            fileNameDat_ = Value
        End Set
    End Property

    Private gameHiScore_ As Integer
    Property gameHiScore() As Integer
        Get
            Return gameHiScore_
        End Get
        Set(ByVal Value As Integer)
            gameHiScore_ = Value
        End Set
    End Property

    Private frmStyle_ As UserStyle
    Property frmStyle() As UserStyle
        Get
            Return frmStyle_
        End Get
        Set(ByVal Value As UserStyle)
            frmStyle_ = Value
        End Set
    End Property
    ''' <summary>
    ''' データ書き込み
    ''' </summary>
    Public Function SaveData() As Boolean
        Try
            Dim s As String
            ' Enum ToString yields the member name, so a score of 1200 with Right saves as
            ' 1200,Right, which LoadData then compares as text.
            s = gameHiScore.ToString() & "," & frmStyle.ToString()

            ' False means the file is overwritten rather than appended to.
            Dim ws As New StreamWriter(fileNameDat_, False)
            ws.Write(s)
            ws.Close()

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' データ読み込み
    ''' </summary>
    Public Function LoadData() As Boolean
        Try
            Dim rs As New StreamReader(fileNameDat_)
            Dim s As String = rs.ReadToEnd()
            rs.Close()
            Dim c As String() = s.Split(","c)

            gameHiScore = CInt(c(0))

            ' Any second field other than exactly Right loads as Left.
            If c(1) = "Right" Then
                frmStyle = UserStyle.Right
            Else
                frmStyle = UserStyle.Left
            End If
            Return True
        Catch ex As FileNotFoundException
            gameHiScore = 0
            frmStyle = UserStyle.Right
            Return False
        End Try
    End Function

End Class
