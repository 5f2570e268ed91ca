' Splits a PDF opened in the viewer into several PDF files, either by cutting the whole document
' into parts of a chosen page count or by saving a chosen page range, and shows the form in
' English, Russian or Ukrainian. Opening a file in the viewer stores its path in файл, fills the
' three page lists and records the page count in last_page. SplitAndSave, started by the run
' button, then reads those values together with the lists and radio buttons. The list handlers
' keep the range start no later than its end and keep the per-part count in step with the range.
' The chosen language is held in Lang, applied by Мова and saved to Language.ini so the next start
' restores it.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Public Class Form1

    ''' <summary>
    ''' Full path of the PDF shown in the viewer. It stays "" until the viewer raises FileOpened,
    ''' and RadioButton1_CheckedChanged and Мова test it to tell whether a file is loaded.
    ''' </summary>
    Private файл As String = ""
    ''' <summary>
    ''' Language name read from or written to Language.ini. Мова acts only on the exact strings
    ''' "English", "Русский" and "Українська".
    ''' </summary>
    Private Lang As String
    Private Name_file As String
    ''' <summary>
    ''' first_page and end_page are the page numbers written into each output file name; last_page
    ''' is the page count of the opened file and caps end_page in the split loop.
    ''' </summary>
    Private first_page As Double
    Private end_page As Double
    Private last_page As Double
    ''' <summary>
    ''' Output folder under the program's startup directory. SplitAndSave creates it on demand, and
    ''' Button2 opens it.
    ''' </summary>
    Private вихідна_папка As String = ""

    '======================================================================================================
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Any read failure, such as a missing Language.ini, falls to the Catch, which recreates
        ' the file with "English". If the file holds an unknown string, Мова changes no text, so
        ' the designer's labels stay as they are and only the English menu item is checked.
        Try
            Lang = My.Computer.FileSystem.ReadAllText("Language.ini", System.Text.Encoding.Default)
            Мова()
            If Lang <> "English" And Lang <> "Русский" And Lang <> "Українська" Then

                EnglishToolStripMenuItem.Checked = True
                IO.File.WriteAllText("Language.ini", "English", System.Text.Encoding.Default)
            End If
        Catch
            MsgBox("File 'Language.ini' not found!" & vbCr & "The default language will be 'English'", MsgBoxStyle.Exclamation, "Delete Lines from TXT")
            Try
                IO.File.Create("Language.ini").Close()
                IO.File.WriteAllText("Language.ini", "English", System.Text.Encoding.Default)
                EnglishToolStripMenuItem.Checked = True
            Catch
                MsgBox("Unable to create file 'Language.ini'!" & vbCr & "Select the desired language manually in the program settings.", MsgBoxStyle.Critical, "Delete Lines from TXT")
            End Try
        End Try
        ToolStripProgressBar_resize()
        вихідна_папка = Application.StartupPath + "\outdirectory"
        Button1.Cursor = Cursors.Hand
        ComboBox1.Cursor = Cursors.Hand
        ComboBox2.Cursor = Cursors.Hand
        ComboBox3.Cursor = Cursors.Hand
        RadioButton1.Cursor = Cursors.Hand
        RadioButton2.Cursor = Cursors.Hand
        PdfViewer1.Cursor = Cursors.Hand

    End Sub
    ''' <summary>
    ''' Applies one of three fixed translations chosen by Lang. The status label is replaced only
    ''' while no file is open (файл is "" and compares equal to Nothing), so a loaded path is never
    ''' overwritten. The bar is resized afterwards to fit the label's new text.
    ''' </summary>
    Sub Мова()

        If Lang = "English" Then
            EnglishToolStripMenuItem.Checked = True
            Label1.Text = "How many letters to divide the file into?"
            Label2.Text = "Which pages to save?"
            Label5.Text = "Pages processed/Total pages"
            Label6.Text = "Please wait while the file is loading ..."
            Button1.Text = "Run processing"
            Button2.Text = "Open the folder with the results of processing"
            RadioButton1.Text = "Divide into pages"
            RadioButton2.Text = "Save the specified pages"
            ВибратиМовуToolStripMenuItem.Text = "Choose a language"
            ІнфоToolStripMenuItem.Text = "Info"
            ВідвідатиСайтРозробникаToolStripMenuItem.Text = "Visit the developer's website"
            НаписатиЛистаРозробникуToolStripMenuItem.Text = "Write a letter to the developer"
            ПроПрограмуToolStripMenuItem1.Text = "About the program"
            If файл = Nothing Then ToolStripStatusLabel1.Text = "File not selected"
            ToolStripProgressBar_resize()
        End If
        If Lang = "Русский" Then
            РусскийToolStripMenuItem.Checked = True
            Label1.Text = "На сколько листов разделить файл?"
            Label2.Text = "Какие страницы сохранить?"
            Label5.Text = "Страниц обработано/Всего страниц"
            Label6.Text = "Подождите, файл загружается..."
            Button1.Text = "Запустить обработку"
            Button2.Text = "Открыть папку с результатами обработки"
            RadioButton1.Text = "Делить на страницы"
            RadioButton2.Text = "Сохранить заданные страницы"
            ВибратиМовуToolStripMenuItem.Text = "Выбрать язык"
            ІнфоToolStripMenuItem.Text = "Инфо"
            ВідвідатиСайтРозробникаToolStripMenuItem.Text = "Посетить сайт разработчика"
            НаписатиЛистаРозробникуToolStripMenuItem.Text = "Написать письмо разработчику"
            ПроПрограмуToolStripMenuItem1.Text = "О программе"
            If файл = Nothing Then ToolStripStatusLabel1.Text = "Файл не выбран"
            ToolStripProgressBar_resize()
        End If
        If Lang = "Українська" Then
            УкраїнськаToolStripMenuItem.Checked = True
            Label1.Text = "На скільки листів розділити файл?"
            Label2.Text = "Які сторінки зберегти?"
            Label5.Text = "Сторінок оброблено/Всього сторінок"
            Label6.Text = "Зачекайте, файл завантажується ..."
            Button1.Text = "Запустити обробку"
            Button2.Text = "Відкрити папку з результатами обробки"
            RadioButton1.Text = "Ділити на сторінки"
            RadioButton2.Text = "Зберегти задані сторінки"
            ВибратиМовуToolStripMenuItem.Text = "Вибрати мову"
            ІнфоToolStripMenuItem.Text = "Інфо"
            ВідвідатиСайтРозробникаToolStripMenuItem.Text = "Відвідати сайт розробника"
            НаписатиЛистаРозробникуToolStripMenuItem.Text = "Написати листа розробнику"
            ПроПрограмуToolStripMenuItem1.Text = "Про програму"
            If файл = Nothing Then ToolStripStatusLabel1.Text = "Файл не вибрано"
            ToolStripProgressBar_resize()
        End If
    End Sub

    ''' <summary>
    ''' The progress bar's width depends on the form's width, so it is recomputed on every resize.
    ''' </summary>
    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ToolStripProgressBar_resize()
    End Sub
    '======================================================================================================
    '                            ПІДГОНЯЄ ШИРИНУ СТАТУС-БАРА
    Private Sub ToolStripProgressBar_resize()
        ' Gives the bar whatever width remains after the status label, less 40 pixels of margin.
        ' For example, an 800-pixel form with a 200-pixel label yields a 560 by 16 bar.
        ToolStripProgressBar1.Size = New Size(Me.Size.Width - ToolStripStatusLabel1.Size.Width - 40, 16)

    End Sub
    '======================================================================================================
    Private Sub PdfViewer1_FileOpened(sender As Object, e As Foxit.PDF.Viewer.FileOpenedEventArgs) Handles PdfViewer1.FileOpened
        Button1.Enabled = False
        файл = PdfViewer1.FilePath
        Label4.Text = "00/" & last_page
        ToolStripStatusLabel1.Text = файл
        ToolStripProgressBar_resize()
        Label6.Visible = True
        Cursor = Cursors.WaitCursor
        Application.DoEvents()
        Cursor = Cursors.Default
        Label6.Visible = False
        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()
        ComboBox3.Items.Clear()
        ' All three lists hold the page numbers 1..N. Setting SelectedItem to N only matches once
        ' item N has been added on the last pass, while 1 matches from the first pass. The final
        ' state is: part size N, range start 1, range end N. Each assignment also fires the lists'
        ' SelectedIndexChanged handlers.
        Using reader As New PdfReader(файл)
            Dim Page_count As Integer = reader.NumberOfPages
            For i As Integer = 1 To Page_count
                ComboBox1.Items.Add(i)
                ComboBox1.SelectedItem = reader.NumberOfPages
                ComboBox2.Items.Add(i)
                ComboBox2.SelectedItem = 1
                ComboBox3.Items.Add(i)
                ComboBox3.SelectedItem = reader.NumberOfPages
            Next
            last_page = reader.NumberOfPages
            Label4.Text = "00/" & last_page

        End Using
        ' Enables only the lists that belong to the mode already selected, because the
        ' CheckedChanged handlers do not run on file load.
        If RadioButton1.Checked = True Then
            ComboBox1.Enabled = True
            ComboBox2.Enabled = False
            ComboBox3.Enabled = False
        End If
        If RadioButton2.Checked = True Then
            ComboBox1.Enabled = False
            ComboBox2.Enabled = True
            ComboBox3.Enabled = True
        End If
        Button1.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The per-file page count is the selected index + 1, since the items run 1..N. The parts go
        ' to the folder that Button2 opens.
        SplitAndSave("file.pdf", вихідна_папка, ComboBox1.SelectedIndex + 1)

    End Sub
    '===========================================================================================================================
    Sub SplitAndSave(ByVal inputPath As String, ByVal outputPath As String, ByVal SplitCount As Integer)
        ' Takes the bare name of the opened file, so "report.pdf" becomes "report" and the parts
        ' are written as "report (1-3).pdf", and so on. CreateDirectory does nothing if the folder
        ' already exists.
        Name_file = Path.GetFileNameWithoutExtension(FileIO.FileSystem.GetName(файл))
        Directory.CreateDirectory(outputPath)
        Try
            Dim currentPage As Integer = 1
            ' The document is read from файл. The progress bar maximum is its page count, and the
            ' bar advances by one per copied page in whole-document mode.
            Using reader As New PdfReader(файл)
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = reader.NumberOfPages
                If RadioButton1.Checked = True Then
                    first_page = 1
                    end_page = first_page + ComboBox1.SelectedIndex
                    ' The For header evaluates its Step once, so trimming SplitCount inside the
                    ' loop changes the size of the last part but not the stride. With 10 pages and
                    ' a part size of 3, i runs 1, 4, 7, 10. The last pass trims SplitCount to
                    ' 10-10+1=1 and writes "(10-10)", because end_page grows to 12 and is clamped
                    ' to last_page.
                    For i As Integer = 1 To reader.NumberOfPages Step SplitCount
                        Dim part_file_name As String = Name_file & " (" & first_page & "-" & end_page & ").pdf"
                        Dim outputDocument As New Document
                        ' FileMode.Create overwrites any earlier part with the same name. Each
                        ' part gets its own Document and PdfCopy, closed before the stream is
                        ' disposed.
                        Using outputFile As New IO.FileStream(outputPath & "\" & part_file_name, IO.FileMode.Create)
                            Dim copy As New PdfCopy(outputDocument, outputFile)
                            outputDocument.Open()

                            If i + SplitCount > reader.NumberOfPages Then
                                SplitCount = reader.NumberOfPages - i + 1
                            End If
                            For y As Integer = 0 To SplitCount - 1
                                copy.AddPage(copy.GetImportedPage(reader, i + y))
                                ToolStripProgressBar1.Value += 1
                                Label4.Text = ToolStripProgressBar1.Value & " / " & ToolStripProgressBar1.Maximum
                            Next
                            outputDocument.Close()
                        End Using
                        currentPage += 1
                        ' Moves the name range forward by the part size, which equals
                        ' ComboBox1.SelectedIndex+1, in step with i.
                        first_page += ComboBox1.SelectedIndex + 1
                        end_page += ComboBox1.SelectedIndex + 1
                        If end_page > last_page Then end_page = last_page
                    Next
                End If

                '=== ЗБЕРЕГТИ ОБРАНІ СТОРІНКИ =============================
                If RadioButton2.Checked = True Then
                    ' In range mode, first_page and end_page are taken once from the start and end
                    ' lists and used as the name of every part written here. The loop runs from
                    ' the start page to the end page, converting the lists' text to integers, in
                    ' strides of SplitCount.
                    first_page = ComboBox2.SelectedIndex + 1
                    end_page = ComboBox3.SelectedIndex + 1
                    For i As Integer = ComboBox2.Text To ComboBox3.Text Step SplitCount
                        Dim part_file_name As String = Name_file & " (" & first_page & "-" & end_page & ").pdf"
                        Dim outputDocument As New Document
                        Using outputFile As New IO.FileStream(outputPath & "\" & part_file_name, IO.FileMode.Create)
                            Dim copy As New PdfCopy(outputDocument, outputFile)
                            outputDocument.Open()
                            ' A part is trimmed only when it would run past the document's last
                            ' page, not past the chosen end page.
                            If i + SplitCount > reader.NumberOfPages Then
                                SplitCount = reader.NumberOfPages - i + 1
                            End If
                            For y As Integer = 0 To SplitCount - 1
                                copy.AddPage(copy.GetImportedPage(reader, i + y))
                                Label4.Text = ToolStripProgressBar1.Value & " / " & ToolStripProgressBar1.Maximum
                            Next
                            outputDocument.Close()
                        End Using
                        currentPage += 1
                    Next
                End If
            End Using
            ' On success the bar is shown full, and the "Done" box uses whichever language menu
            ' item is checked. Any exception from reading or writing is shown as its message
            ' instead. Both paths then reset the bar and counter.
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Maximum
            If EnglishToolStripMenuItem.Checked = True Then MsgBox("Done!", MsgBoxStyle.Information, "Split PDF")
            If РусскийToolStripMenuItem.Checked = True Then MsgBox("Выполнено!", MsgBoxStyle.Information, "Split PDF")
            If УкраїнськаToolStripMenuItem.Checked = True Then MsgBox("Виконано!", MsgBoxStyle.Information, "Split PDF")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ToolStripProgressBar1.Value = 0
        Label4.Text = "00/" & last_page
    End Sub

    ' The three lists are handled on SelectedIndexChanged: Mono raises no TextChanged when a
    ' drop-down list's selection changes, while .NET raises both.
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

        ' Only in range mode: a part size larger than the range is reset to the range length. With
        ' start 3 and end 7, picking 6 or 7 becomes 5.
        If RadioButton2.Checked = True Then
            If ComboBox1.SelectedItem > ComboBox3.SelectedItem - ComboBox2.SelectedItem Then
                ComboBox1.SelectedItem = ComboBox3.SelectedItem - ComboBox2.SelectedItem + 1
            End If
        End If
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Keeps start no later than end by pulling end up to start, or start down to end, and caps
        ' start at the page count. It then sets the part size to the range length, so start 3 and
        ' end 7 give 5. Changing ComboBox1 in turn runs its own handler.
        Using reader As New PdfReader(файл)
            If ComboBox3.SelectedItem < ComboBox2.SelectedItem Then
                ComboBox3.SelectedItem = ComboBox2.SelectedItem
            End If
            If ComboBox2.SelectedItem > ComboBox3.SelectedItem Then
                ComboBox2.SelectedItem = ComboBox3.SelectedItem
            End If
            If ComboBox2.SelectedItem > reader.NumberOfPages Then
                ComboBox2.SelectedItem = reader.NumberOfPages
            End If
            ComboBox1.SelectedItem = ComboBox3.SelectedItem - ComboBox2.SelectedItem + 1
        End Using


    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' The same start/end ordering and part-size update as the start list's handler, run when
        ' the end page changes.
        Using reader As New PdfReader(файл)
            If ComboBox3.SelectedItem < ComboBox2.SelectedItem Then
                ComboBox3.SelectedItem = ComboBox2.SelectedItem
            End If
            If ComboBox2.SelectedItem > ComboBox3.SelectedItem Then
                ComboBox2.SelectedItem = ComboBox3.SelectedItem
            End If

            ComboBox1.SelectedItem = ComboBox3.SelectedItem - ComboBox2.SelectedItem + 1
        End Using
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        ' Before any file is loaded, the lists keep their current enabled state. Once a file is
        ' open, the part-size list follows this button.
        If файл = "" Then Exit Sub
        If RadioButton1.Checked = True Then ComboBox1.Enabled = True : Exit Sub
        If RadioButton1.Checked = False Then
            ComboBox1.Enabled = False
        Else
        End If
    End Sub

    ''' <summary>
    ''' Entering range mode copies the end page's index into the part-size list. ComboBox1's handler
    ''' then caps it at the range length, so with range 3 to 7 the size 7 becomes 5.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            ComboBox2.Enabled = True
            ComboBox3.Enabled = True
            ComboBox1.SelectedIndex = ComboBox3.SelectedIndex
        Else
            If RadioButton2.Checked = False Then
                ComboBox2.Enabled = False
                ComboBox3.Enabled = False
            Else
            End If

        End If
    End Sub
    ''' <summary>
    ''' Each language item unchecks the other two, applies the texts through Мова and saves the
    ''' choice to Language.ini, so Form1_Load restores it.
    ''' </summary>
    Private Sub EnglishToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnglishToolStripMenuItem.Click
        РусскийToolStripMenuItem.Checked = False
        УкраїнськаToolStripMenuItem.Checked = False
        EnglishToolStripMenuItem.Checked = True
        Lang = "English"
        Мова()
        IO.File.WriteAllText("Language.ini", "English", System.Text.Encoding.Default)
    End Sub

    Private Sub РусскийToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles РусскийToolStripMenuItem.Click
        EnglishToolStripMenuItem.Checked = False
        УкраїнськаToolStripMenuItem.Checked = False
        РусскийToolStripMenuItem.Checked = True
        Lang = "Русский"
        Мова()
        IO.File.WriteAllText("Language.ini", "Русский", System.Text.Encoding.Default)
    End Sub

    Private Sub УкраїнськаToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles УкраїнськаToolStripMenuItem.Click
        EnglishToolStripMenuItem.Checked = False
        РусскийToolStripMenuItem.Checked = False
        УкраїнськаToolStripMenuItem.Checked = True
        Lang = "Українська"
        Мова()
        IO.File.WriteAllText("Language.ini", "Українська", System.Text.Encoding.Default)
    End Sub

    ''' <summary>
    ''' Hands the site address to the shell, which opens it in the default browser.
    ''' </summary>
    Private Sub ВідвідатиСайтРозробникаToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ВідвідатиСайтРозробникаToolStripMenuItem.Click
        Process.Start("www.samplesoft.example")
    End Sub

    ''' <summary>
    ''' If no mail handler starts, the address is copied to the clipboard and a notice in the
    ''' checked language explains this.
    ''' </summary>
    Private Sub НаписатиЛистаРозробникуToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles НаписатиЛистаРозробникуToolStripMenuItem.Click
        Try
            Process.Start("mailto:mail@samplesoft.example")
        Catch
            Clipboard.SetText("mail@samplesoft.example")
            If EnglishToolStripMenuItem.Checked = True Then MsgBox("The E-Mail client is not found!" & vbCrLf & "The E-Mail address is copied to the clipboard.", MsgBoxStyle.Exclamation, "Split PDF")
            If РусскийToolStripMenuItem.Checked = True Then MsgBox("Почтовый клиент не найден!" & vbCrLf & "Адрес электронной почты скопирован в буфер обмена.", MsgBoxStyle.Exclamation, "Split PDF")
            If УкраїнськаToolStripMenuItem.Checked = True Then MsgBox("Поштовий клієнт не знайдено!" & vbCrLf & "Адресу електронної пошти скопійовано в буфер обміну.", MsgBoxStyle.Exclamation, "Split PDF")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the about box in the language whose menu item is checked; nothing appears if none is
    ''' checked.
    ''' </summary>
    Private Sub ПроПрограмуToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ПроПрограмуToolStripMenuItem1.Click
        If EnglishToolStripMenuItem.Checked = True Then MsgBox("Split PDF" &
            vbCrLf & "Version 1.0" &
            vbCrLf & vbCrLf & "Copyright © by Ivan Prykladov (SampleSoft ™)" &
            vbCrLf & vbCrLf & "Author: Ivan Prykladov" &
            vbCrLf & "E-mail: mail@samplesoft.example" &
            vbCrLf & "Ukraine, Khmelnytsky, 2022", MsgBoxStyle.Information, "About the program")

        If РусскийToolStripMenuItem.Checked = True Then MsgBox("Split PDF" &
            vbCrLf & "Версия 1.0" &
            vbCrLf & vbCrLf & "Все права © принадлежат Ивану Прикладову (SampleSoft ™)" &
            vbCrLf & vbCrLf & "Автор: Иван Прикладов" &
            vbCrLf & "Электронная почта: mail@samplesoft.example" &
            vbCrLf & "Украина, г.Хмельницкий, 2022 год", MsgBoxStyle.Information, "О программе")


        If УкраїнськаToolStripMenuItem.Checked = True Then MsgBox("Split PDF" &
            vbCrLf & "Версія 1.0" &
            vbCrLf & vbCrLf & "Всі права © належать Івану Прикладову (SampleSoft ™)" &
            vbCrLf & vbCrLf & "Автор: Іван Прикладов" &
            vbCrLf & "Електронна пошта: mail@samplesoft.example" &
            vbCrLf & "Україна, м.Хмельницький, 2022 рік", MsgBoxStyle.Information, "Про програму")

    End Sub

    ''' <summary>
    ''' Opens the output folder in the shell; before the first run has created it, the folder may
    ''' not exist yet.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Process.Start(вихідна_папка)
    End Sub
End Class
