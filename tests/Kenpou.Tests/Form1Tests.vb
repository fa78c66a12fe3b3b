''' <summary>
''' One test a job of the reader, then the error paths of the search. All tests are in this one
''' class, so xunit runs them one at a time: they share the forms of the application.
''' </summary>
Public Class Form1Tests

    <Fact>
    Public Sub Start_OpensTheWindowShowingChapter1()
        Dim title As String = Nothing
        Dim shown As String = Nothing
        RunMain(Sub(form)
                    title = form.Text
                    shown = Box(form).Text
                    form.Close()
                End Sub)

        Assert.Equal("日本国憲法", title)
        Assert.StartsWith("第１章　天皇" & vbCrLf, shown)
        Assert.DoesNotContain("第２章", shown)
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheWindowAndMainReturns()
        Dim closed As Boolean
        RunMain(Sub(form)
                    Menu(form, "終了").PerformClick()
                    closed = form.IsDisposed
                    ' Without this a failing menu would leave Main running and the test waiting.
                    If Not closed Then form.Close()
                End Sub)

        Assert.True(closed)
        Assert.Empty(Application.OpenForms)
    End Sub

    <Fact>
    Public Sub ReadChapter_ShowsThePickedChapterOrThePreamble()
        Using form As New Form1()
            form.Show()

            Chapters(form).SelectedIndex = 1
            Assert.StartsWith("第２章　戦争の放棄" & vbCrLf, Box(form).Text)
            Assert.DoesNotContain("第３章", Box(form).Text)

            Chapters(form).SelectedIndex = 11
            Assert.StartsWith("－前文－" & vbCrLf, Box(form).Text)
            Assert.DoesNotContain("第", Box(form).Text)
        End Using
    End Sub

    <Fact>
    Public Sub Search_SelectsTheWordInTheFullText()
        Using form As New Form1()
            form.Show()

            Assert.Empty(Search(form, "戦争の放棄"))

            Dim text As String = Box(form).Text
            Assert.StartsWith("第１章　天皇", text)
            Assert.Contains("第11章　補則", text)
            Assert.EndsWith("達成することを誓ふ。" & vbCrLf & vbCrLf, text)
            Assert.Equal(text.IndexOf("戦争の放棄"), Box(form).SelectionStart)
            Assert.Equal("戦争の放棄", Box(form).SelectedText)
        End Using
    End Sub

    <Fact>
    Public Sub Search_FromAChapterThenAgain_FindsEachMatchThenShowsTheMessage()
        Using form As New Form1()
            form.Show()
            ' 象徴 stands twice in article 1, in chapter 1. The cursor is at the end of chapter 2.
            Chapters(form).SelectedIndex = 1
            Box(form).Select(Box(form).Text.Length, 0)

            Assert.Empty(Search(form, "象徴"))
            Dim first As Int32 = Box(form).Text.IndexOf("象徴")
            Assert.Equal(first, Box(form).SelectionStart)

            Assert.Empty(Search(form, "象徴"))
            Assert.Equal(Box(form).Text.IndexOf("象徴", first + 1), Box(form).SelectionStart)
            Assert.Equal("象徴", Box(form).SelectedText)

            Assert.Equal({"検索:象徴が見つかりません"}, Search(form, "象徴"))
            Assert.Equal({"検索:存在しない語が見つかりません"}, Search(form, "存在しない語"))
        End Using
    End Sub

    <Fact>
    Public Sub Search_EmptyEntry_LeavesTheChapterAndTheCursor()
        Using form As New Form1()
            form.Show()
            Chapters(form).SelectedIndex = 1
            Dim chapter As String = Box(form).Text
            Box(form).Select(5, 0)

            Assert.Empty(Search(form, ""))
            Assert.Equal(chapter, Box(form).Text)
            Assert.Equal(5, Box(form).SelectionStart)
        End Using
    End Sub

End Class
