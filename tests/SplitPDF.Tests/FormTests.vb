' One test a job of Form1, each in its own working directory. They sit in one class, so xunit runs
' them one at a time, as WinForms wants.
Public Class FormTests

    ''' <summary>
    ''' Reads with Text.Encoding.Default, the same encoding NewWorkDir writes with, so Cyrillic
    ''' language names compare equal after the round trip.
    ''' </summary>
    Private Shared Function ReadLanguageIni() As String
        Return File.ReadAllText("Language.ini", Text.Encoding.Default)
    End Function

    <Fact>
    Public Sub Start_ShowsTheLanguageOfLanguageIni()
        ' The file names Russian, so the form starts with Russian labels and only the Russian menu
        ' item checked.
        NewWorkDir("Русский")
        Using form = StartForm()
            Assert.Equal("На сколько листов разделить файл?", form.Label1.Text)
            Assert.Equal("Запустить обработку", form.Button1.Text)
            Assert.Equal("Выбрать язык", form.ВибратиМовуToolStripMenuItem.Text)
            Assert.Equal("Файл не выбран", form.ToolStripStatusLabel1.Text)
            Assert.True(form.РусскийToolStripMenuItem.Checked)
            Assert.False(form.EnglishToolStripMenuItem.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub Start_FallsBackToEnglish()
        ' No Language.ini: a warning, then a file of English.
        NewWorkDir()
        ' Declared outside the lambda so that Answer can assign it while the timer closes the
        ' warning raised during StartForm.
        Dim form As Split_PDF.Form1 = Nothing
        Dim seen = Answer(Sub() form = StartForm())
        ' Answer records each box as "caption: text", so this matches on the text part.
        Assert.Contains(seen, Function(m) m.Contains("File 'Language.ini' not found!"))
        Assert.True(form.EnglishToolStripMenuItem.Checked)
        Assert.Equal("English", ReadLanguageIni())
        form.Dispose()

        ' Unknown content: no warning, English checked and the file rewritten.
        NewWorkDir("Deutsch")
        ' Content that is not a known language name raises no message box, unlike a missing file.
        seen = Answer(Sub() form = StartForm())
        Assert.Empty(seen)
        Assert.True(form.EnglishToolStripMenuItem.Checked)
        Assert.Equal("English", ReadLanguageIni())
        form.Dispose()
    End Sub

    <Fact>
    Public Sub OpenPdf_FillsThePageLists()
        NewWorkDir("English")
        ' Each page i is 100 + i points wide, which lets PagesOf tell the pages apart later.
        Dim file = MakePdf(5)
        Using form = StartForm()
            ' Goes through the viewer's toolbar, so the form reacts to FileOpened just as it does
            ' for a user.
            OpenPdf(form, file)
            For Each list In {form.ComboBox1, form.ComboBox2, form.ComboBox3}
                Assert.Equal({1, 2, 3, 4, 5}, list.Items.Cast(Of Integer)())
            Next
            ' Part size defaults to the page count (the whole file as one part), start to 1 and
            ' end to the last page.
            Assert.Equal(5, form.ComboBox1.SelectedItem)
            Assert.Equal(1, form.ComboBox2.SelectedItem)
            Assert.Equal(5, form.ComboBox3.SelectedItem)
            Assert.Equal(file, form.ToolStripStatusLabel1.Text)
            Assert.Equal("00/5", form.Label4.Text)
            Assert.True(form.Button1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Split_WritesPartsOfTheChosenSize()
        NewWorkDir("English")
        Dim file = MakePdf(10)
        Using form = StartForm()
            OpenPdf(form, file)
            ' Parts of 3 over 10 pages give 1-3, 4-6 and 7-9, plus a short last part holding page
            ' 10 alone.
            form.ComboBox1.SelectedItem = 3
            Dim seen = Answer(Sub() form.Button1.PerformClick())
            Assert.Equal({"Split PDF: Done!"}, seen)
        End Using
        ' The sort is ordinal, so "10-10" comes before "4-6" because '1' sorts below '4'.
        Assert.Equal({"input (1-3).pdf", "input (10-10).pdf", "input (4-6).pdf", "input (7-9).pdf"},
                     Directory.GetFiles(OutDir).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n, StringComparer.Ordinal))
        ' PagesOf turns each page width back into its source page number, so this checks both
        ' which pages were written and their order.
        Assert.Equal({1, 2, 3}, PagesOf(Path.Combine(OutDir, "input (1-3).pdf")))
        Assert.Equal({4, 5, 6}, PagesOf(Path.Combine(OutDir, "input (4-6).pdf")))
        Assert.Equal({7, 8, 9}, PagesOf(Path.Combine(OutDir, "input (7-9).pdf")))
        Assert.Equal({10}, PagesOf(Path.Combine(OutDir, "input (10-10).pdf")))
    End Sub

    <Fact>
    Public Sub SaveRange_WritesTheChosenPages()
        NewWorkDir("English")
        Dim file = MakePdf(10)
        Using form = StartForm()
            OpenPdf(form, file)
            form.RadioButton2.PerformClick()
            form.ComboBox2.SelectedItem = 4
            form.ComboBox3.SelectedItem = 8
            ' In range mode ComboBox1 shows the range length: 8 - 4 + 1 = 5.
            Assert.Equal(5, form.ComboBox1.SelectedItem)
            Answer(Sub() form.Button1.PerformClick())
            Assert.Equal({"input (4-8).pdf"}, Directory.GetFiles(OutDir).Select(AddressOf Path.GetFileName))
            Assert.Equal({4, 5, 6, 7, 8}, PagesOf(Path.Combine(OutDir, "input (4-8).pdf")))

            ' A start past the end pulls the end up to it.
            form.ComboBox2.SelectedItem = 9
            Assert.Equal(9, form.ComboBox3.SelectedItem)
            ' With start and end both at 9, the range length becomes 9 - 9 + 1 = 1.
            Assert.Equal(1, form.ComboBox1.SelectedItem)
        End Using
    End Sub

    <Fact>
    Public Sub ChooseLanguage_RelabelsAndSaves()
        NewWorkDir("English")
        Using form = StartForm()
            Dim items = {form.EnglishToolStripMenuItem, form.РусскийToolStripMenuItem, form.УкраїнськаToolStripMenuItem}
            ' Each pair holds a menu item index and its Save-range caption; the loop ends on
            ' English.
            For Each choice In {(1, "Сохранить заданные страницы"), (2, "Зберегти задані сторінки"), (0, "Save the specified pages")}
                items(choice.Item1).PerformClick()
                Assert.Equal(choice.Item2, form.RadioButton2.Text)
                ' Exactly one item is checked, and it is the one just clicked.
                Assert.Equal({choice.Item1}, Enumerable.Range(0, 3).Where(Function(i) items(i).Checked))
                ' Language.ini stores the clicked item's own text, the same name the form matches
                ' at start-up.
                Assert.Equal(items(choice.Item1).Text, ReadLanguageIni())
            Next
        End Using
    End Sub

    <Fact>
    Public Sub About_ShowsTheCaptionOfTheLanguage()
        NewWorkDir("English")
        Using form = StartForm()
            ' Assert.Single requires exactly one message box, and its caption comes first in the
            ' recorded string.
            Dim seen = Answer(Sub() form.ПроПрограмуToolStripMenuItem1.PerformClick())
            Assert.StartsWith("About the program: Split PDF", Assert.Single(seen))
            ' After switching to Russian, the same menu item shows a caption in that language.
            form.РусскийToolStripMenuItem.PerformClick()
            seen = Answer(Sub() form.ПроПрограмуToolStripMenuItem1.PerformClick())
            Assert.StartsWith("О программе: Split PDF", Assert.Single(seen))
        End Using
    End Sub

    <Fact>
    Public Sub Letter_WithoutMailClientCopiesTheAddress()
        NewWorkDir("English")
        Using form = StartForm()
            ' When no mail client can be started, the form shows one warning and puts the address
            ' on the clipboard.
            Dim seen = Answer(Sub() form.НаписатиЛистаРозробникуToolStripMenuItem.PerformClick())
            Assert.StartsWith("Split PDF: The E-Mail client is not found!", Assert.Single(seen))
            Assert.Equal("mail@samplesoft.example", Clipboard.GetText())
        End Using
    End Sub
End Class
