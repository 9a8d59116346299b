''' <summary>
''' The progressions that the form shows.
''' </summary>
Public Class CProgressionVITests

    ''' <summary>
    ''' With VI 10 and 5 elements, both progressions sum to 50, which is 10 times 5, so each
    ''' averages the VI.
    ''' </summary>
    <Fact>
    Public Sub ProgressionsForVI10With5Elements()
        Dim progression As New CProgressionVI
        progression.CheckValues(10, 5)
        Assert.Equal({1, 4, 7, 12, 26}, progression.Fleshler_Hoffman())
        Assert.Equal({2, 4, 8, 13, 23}, progression.Catania_Reynolds())
    End Sub

    <Fact>
    Public Sub RandomProgressionsReorderTheSameValues()
        Dim progression As New CProgressionVI
        progression.CheckValues(30, 20)
        ' The random versions are sorted before comparing, because they hold the same values as
        ' the plain progressions, only in another order.
        Assert.Equal(progression.Fleshler_Hoffman(), progression.Fleshler_Hoffman_RND().OrderBy(Function(x) x))
        Assert.Equal(progression.Catania_Reynolds(), progression.Catania_Reynolds_RND().OrderBy(Function(x) x))
    End Sub

End Class
