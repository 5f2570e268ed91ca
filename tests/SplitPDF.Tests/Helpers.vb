Imports iTextSharp.text
Imports iTextSharp.text.pdf

' Shared by the tests: a working directory each, the window as the program opens it, modal
' windows answered from a timer on the UI thread, and PDFs whose pages tell apart by width.
Module Helpers

    ' Form1 writes the parts into outdirectory beside the program, whatever the working directory.
    Friend ReadOnly OutDir As String = Path.Combine(Application.StartupPath, "outdirectory")

    ' Form1 reads and writes Language.ini relative to the working directory; the program's
    ' outdirectory is emptied.
    Sub NewWorkDir(Optional language As String = Nothing)
        If Directory.Exists(OutDir) Then Directory.Delete(OutDir, True)
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        Directory.SetCurrentDirectory(dir)
        If language IsNot Nothing Then File.WriteAllText("Language.ini", language, Text.Encoding.Default)
    End Sub

    Function StartForm() As Split_PDF.Form1
        Dim form As New Split_PDF.Form1()
        form.Show()
        Return form
    End Function

    ' Runs the action while each modal window is answered: a message box is closed and recorded
    ' as "caption: text"; a file dialog is given fileToOpen and its Open button is clicked.
    Function Answer(action As Action, Optional fileToOpen As String = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub(sender, e) AnswerDialogs(seen, fileToOpen)
            timer.Start()
            action()
        End Using
        Return seen
    End Function

    Private Sub AnswerDialogs(seen As List(Of String), fileToOpen As String)
        For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
            ' Mono's message box keeps its text in this field.
            Dim message = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If message IsNot Nothing Then
                seen.Add(dialog.Text & ": " & CStr(message.GetValue(dialog)))
                dialog.Close()
            Else
                Dim controls = dialog.Controls.Cast(Of Control)()
                controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileToOpen
                controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
            End If
        Next
    End Sub

    ' Opens the file through the viewer's own toolbar, as a user does.
    Sub OpenPdf(form As Split_PDF.Form1, file As String)
        Dim toolbar = form.PdfViewer1.Controls.OfType(Of ToolStrip)().Single()
        Answer(Sub() toolbar.Items(0).PerformClick(), file)
    End Sub

    ' Page i is 100 + i points wide.
    Function MakePdf(pages As Integer) As String
        Dim file = Path.GetFullPath("input.pdf")
        Dim document As New Document()
        PdfWriter.GetInstance(document, New FileStream(file, FileMode.Create))
        For i = 1 To pages
            document.SetPageSize(New Rectangle(100 + i, 200))
            If i = 1 Then document.Open() Else document.NewPage()
            document.Add(New Paragraph(i.ToString()))
        Next
        document.Close()
        Return file
    End Function

    ' The pages of a written part, as the page numbers of the input they came from.
    Function PagesOf(file As String) As Integer()
        Using reader As New PdfReader(file)
            Return Enumerable.Range(1, reader.NumberOfPages).Select(Function(p) CInt(reader.GetPageSize(p).Width) - 100).ToArray()
        End Using
    End Function
End Module
