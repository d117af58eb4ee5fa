''' <summary>
''' Tests real PDF conversion of a sample file and that the progress column rejects a check-box cell
''' template.
''' </summary>
Public Class ConverterTests
    <Fact>
    Public Sub ConvertFilesWritesPdfBesideDocx()
        ' Removes any old output so the assertion sees a fresh PDF.
        IO.File.Delete("../../../sample.pdf")
        Call New FrmMain().ConvertFiles({"../../../sample.docx"})
        Assert.True(IO.File.Exists("../../../sample.pdf"))
    End Sub
    <Fact>
    Public Sub CheckBoxCellTemplateThrows()
        Assert.Throws(Of InvalidCastException)(Function() New ProgressColumn With {.CellTemplate = New Windows.Forms.DataGridViewCheckBoxCell()})
    End Sub
End Class
