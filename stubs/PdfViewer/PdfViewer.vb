' STAND-IN for the commercial PDF viewer control that Form1 hosts. No registry here serves that
' renderer, so this control renders nothing: it holds the properties the designer sets and lets a
' user open a file from its toolbar, which asks for a .pdf, sets FilePath and raises FileOpened.
Public Class PdfViewer
    Inherits UserControl

    Public Event FileOpened(sender As Object, e As FileOpenedEventArgs)

    Private ReadOnly toolbar As New ToolStrip With {.Dock = DockStyle.Top}
    Private showToolbarValue As Boolean = True

    Public Sub New()
        toolbar.Items.Add("Open", Nothing, AddressOf OpenButton_Click)
        Controls.Add(toolbar)
    End Sub

    Public Property FilePath As String
    Public Property InitialOrientation As Object
    Public Property InitialPage As Object
    Public Property InitialPageMode As Object
    Public Property InitialVisibleNavigationPane As Object
    Public Property InitialZoomMode As Object
    Public Property InitialZoomPercent As Object
    Public Property NavigationPanelWidth As Integer
    Public Property PageColor As Color
    Public Property ShowBookmarkIcon As Boolean
    Public Property ShowThumbnailIcon As Boolean

    Public Property ShowToolbar As Boolean
        Get
            Return showToolbarValue
        End Get
        Set(value As Boolean)
            showToolbarValue = value
            toolbar.Visible = value
        End Set
    End Property

    Private Sub OpenButton_Click(sender As Object, e As EventArgs)
        Using dialog As New OpenFileDialog With {.Filter = "PDF files (*.pdf)|*.pdf"}
            If dialog.ShowDialog(Me) <> DialogResult.OK Then Return
            FilePath = dialog.FileName
        End Using
        RaiseEvent FileOpened(Me, New FileOpenedEventArgs())
    End Sub
End Class

Public Class FileOpenedEventArgs
    Inherits EventArgs
End Class
