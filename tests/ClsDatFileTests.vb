Imports System.IO

Public Class ClsDatFileTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own temporary directory,
    ''' which Dispose deletes recursively.
    ''' </summary>
    Dim m_dir As String = Directory.CreateTempSubdirectory().FullName

    Function NewDatFile() As ClsDatFile
        Dim dat As New ClsDatFile()
        dat.fileNameDat = Path.Combine(m_dir, "data.dat")
        Return dat
    End Function

    <Theory>
    <InlineData(1200, UserStyle.Left)>
    <InlineData(350, UserStyle.Right)>
    Sub SaveThenLoadGivesScoreAndStyleBack(score As Integer, style As UserStyle)
        Dim dat = NewDatFile()
        dat.gameHiScore = score
        dat.frmStyle = style
        Assert.True(dat.SaveData())
        ' The file holds the score, a comma and the style name with no trailing newline, e.g.
        ' 1200,Left.
        Assert.Equal(score & "," & style.ToString(), File.ReadAllText(dat.fileNameDat))

        ' A fresh instance shows the values come from the file and not from fields left over from
        ' saving.
        Dim back = NewDatFile()
        Assert.True(back.LoadData())
        Assert.Equal(score, back.gameHiScore)
        Assert.Equal(style, back.frmStyle)
    End Sub

    <Fact>
    Sub MissingFileGivesFalseZeroAndRight()
        Dim dat = NewDatFile()
        dat.gameHiScore = 5
        dat.frmStyle = UserStyle.Left

        ' With no file, LoadData returns False and resets the fields to 0 and Right.
        Assert.False(dat.LoadData())
        Assert.Equal(0, dat.gameHiScore)
        Assert.Equal(UserStyle.Right, dat.frmStyle)
    End Sub

    <Fact>
    Sub StyleOtherThanExactlyRightLoadsAsLeft()
        Dim dat = NewDatFile()
        ' The trailing CRLF makes the style text differ from Right, so it loads as Left.
        File.WriteAllText(dat.fileNameDat, "10,Right" & vbCrLf)

        Assert.True(dat.LoadData())
        Assert.Equal(UserStyle.Left, dat.frmStyle)
    End Sub

    <Fact>
    Sub BadNumberThrowsToCaller()
        Dim dat = NewDatFile()
        File.WriteAllText(dat.fileNameDat, "abc,Right")

        ' LoadData does not catch the failed number conversion.
        Assert.Throws(Of InvalidCastException)(Function() dat.LoadData())
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(m_dir, True)
    End Sub

End Class
