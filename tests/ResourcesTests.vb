Imports DJMusicMixer

Public Class ResourcesTests

    Private Shared Function Counts() As Integer()
        Return {MainModule.Dictionary_Input_Format.Count, MainModule.Dictionary_LngCultureName.Count,
                MainModule.Dictionary_ID3Tag.Count, MainModule.Dictionary_ID3Genre.Count}
    End Function

    ' The first use of MainModule runs its field initializers, which read GlobalString; the culture
    ' table reads GlobalString too, and every key comes from the Module1 stand-in.
    <Fact>
    Public Sub Setup_DataDictionary_FillsAllFourTables_AndARepeatKeepsTheCounts()
        MainModule.Setup_DataDictionary()
        Dim first As Integer() = Counts()
        Assert.Equal(New Integer() {15, 355, 84, 126}, first)

        MainModule.Setup_DataDictionary()
        Assert.Equal(first, Counts())
    End Sub

    <Fact>
    Public Sub Setup_DataDictionary_AFailingTableDoesNotStopTheNext()
        Dim cultures = MainModule.Dictionary_LngCultureName
        MainModule.Dictionary_ID3Tag.Clear()
        MainModule.Dictionary_ID3Genre.Clear()
        MainModule.Dictionary_LngCultureName = Nothing
        Try
            MainModule.Setup_DataDictionary()
            Assert.Equal(84, MainModule.Dictionary_ID3Tag.Count)
            Assert.Equal(126, MainModule.Dictionary_ID3Genre.Count)
        Finally
            MainModule.Dictionary_LngCultureName = cultures
        End Try
    End Sub

End Class
