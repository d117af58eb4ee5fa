''' <summary>
''' Converts each .docx picked in a multi-select dialog to a PDF in the same folder by running
''' soffice headless, one file at a time on the calling thread, then adds a grid row at progress
''' 100.
''' </summary>
Public Class FrmMain
    Inherits Form
    Private WithEvents ConvertButton As New Button With {.Text = "Convert...", .Dock = DockStyle.Top}
    Private ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False}
    Public Sub New()
        Text = My.Application.Info.Title
        Grid.Columns.Add("File", "File")
        Grid.Columns.Add(New ProgressColumn With {.HeaderText = "Progress"})
        ' Added before the button so the button docks to the top first and the grid fills the
        ' rest.
        Controls.Add(Grid)
        Controls.Add(ConvertButton)
    End Sub
    Private Sub ConvertButton_Click(sender As Object, e As EventArgs) Handles ConvertButton.Click
        Using dialog As New OpenFileDialog With {.Filter = "Word documents (*.docx)|*.docx", .Multiselect = True}
            If dialog.ShowDialog() = DialogResult.OK Then ConvertFiles(dialog.FileNames)
        End Using
    End Sub
    Public Sub ConvertFiles(files As String())
        For Each file In files
            Process.Start("soffice", $"--headless --convert-to pdf --outdir ""{IO.Path.GetDirectoryName(file)}"" ""{file}""").WaitForExit()
            Grid.Rows.Add(file, 100)
        Next
    End Sub
End Class
