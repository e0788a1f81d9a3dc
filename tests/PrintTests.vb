Imports NorveFen
Imports System.Drawing.Printing

''' <summary>Printing, batch printing and help from the main window.</summary>
Public Class PrintTests
    ''' <summary>Draws each page of a document on a bitmap of its own, 1/100 inch a pixel.</summary>
    Private Class BitmapController
        Inherits PrintController
        ''' <summary>
        ''' One bitmap is added each time a page starts, so the count is the number of pages printed
        ''' and the index is the page order.
        ''' </summary>
        Public Pages As New List(Of Bitmap)

        Public Overrides Function OnStartPage(ByVal document As PrintDocument, ByVal e As PrintPageEventArgs) As Graphics
            ' PageBounds are in hundredths of an inch, so the bitmap's size in pixels is the page
            ' size in those units.
            Pages.Add(New Bitmap(e.PageBounds.Width, e.PageBounds.Height))
            Dim g As Graphics = Graphics.FromImage(Pages(Pages.Count - 1))
            ' A new Bitmap starts fully transparent, and that colour has brightness 0, so without
            ' this every untouched pixel would count as dark.
            g.Clear(Color.White)
            Return g
        End Function
    End Class

    ''' <summary>The pages the next print preview shows.</summary>
    Private Shared Function Preview() As BitmapController
        Dim c As New BitmapController
        ' The act is only queued here; it runs once the caller's Click shows the preview form, so
        ' the controller returned is still empty until then.
        OnDialog(Of PrintPreview5.Preview)(Sub(d)
                                               ' With this controller in place, Print draws the
                                               ' document's pages onto bitmaps instead of sending
                                               ' them anywhere else.
                                               d.Document.PrintController = c
                                               d.Document.Print()
                                               ' Closing the modal preview lets the caller's Click
                                               ' return.
                                               d.Close()
                                           End Sub)
        Return c
    End Function

    Private Shared Function Dark(ByVal b As Bitmap, ByVal x As Integer, ByVal y As Integer) As Boolean
        Return b.GetPixel(x, y).GetBrightness() < 0.5
    End Function

    ''' <summary>The top of the grid: the first row under the margin dark across nine squares.</summary>
    Private Shared Function GridTop(ByVal b As Bitmap, ByVal Left As Integer, ByVal Width As Integer) As Integer
        ' The rows are scanned from the top. With Left 100 and Width 216, a row counts only if
        ' pixels 100 to 315 are all dark. If no row qualifies, the result is -1.
        For y As Integer = 0 To b.Height - 1
            If Enumerable.Range(Left, Width).All(Function(x) Dark(b, x, y)) Then Return y
        Next
        Return -1
    End Function

    <Fact>
    Public Sub PrintedPageHoldsTheTitleTheBlocksAndTheClues()
        Dim f As frmMain = SettingTests.FullGrid()
        SettingTests.Save(f, "first")
        Click(f, 28)
        ' The preview act has to be queued before the Click that shows the form.
        Dim Pages As BitmapController = Preview()
        Click(f, 7)
        Assert.Equal(1, Pages.Pages.Count)
        Dim b As Bitmap = Pages.Pages(0)
        ' The test expects the grid at x 100, with squares 24 pixels wide.
        Dim Left As Integer = 100, Sq As Integer = 24
        Dim Top As Integer = GridTop(b, Left, 9 * Sq)
        Assert.True(Top > 110)
        Assert.True(Enumerable.Range(100, 200).Any(Function(x) Dark(b, x, 110)), "title")
        ' This is the centre of the block at row 0, column 4: x = 100 + 96 + 12 = 208, and y = Top
        ' + 12.
        Assert.True(Dark(b, Left + 4 * Sq + Sq \ 2, Top + Sq \ 2), "block")
        ' This point lies inside square (0,5), at x 223 and y Top + 20, away from the square's
        ' borders.
        Assert.False(Dark(b, Left + 5 * Sq + 3, Top + Sq - 4), "open square")
        ' Under the grid the headings, then the clue lines.
        Dim Below As Integer = Top + 9 * Sq + 30
        Assert.True(Enumerable.Range(Below, 40).Any(Function(y) Enumerable.Range(Left, 300).Any(Function(x) Dark(b, x, y))), "clues")
    End Sub

    <Fact>
    Public Sub BatchPrintGivesOnePageAGridInOrder()
        Dim f As frmMain = SettingTests.FullGrid()
        SettingTests.Save(f, "first")
        SettingTests.Save(f, "second", True)
        ' Making the top-left square of grid 2 a block in the database means the two printed pages
        ' differ at that corner.
        Query("UPDATE Letters SET lBlock=1 WHERE lXword=2 AND lY=0 AND lX=0")
        OnDialog(Of frmBatchPrint)(Sub(d)
                                       For Each r As DataGridViewRow In d.GridDataGridView.Rows
                                           r.Cells("Print").Value = "Y"
                                       Next
                                       d.cmdPrint.PerformClick()
                                   End Sub)
        Dim Pages As BitmapController = Preview()
        Click(f, 5)
        Assert.Equal(2, Pages.Pages.Count)
        ' This is the centre of square (0,0): x 112, and y 12 below the grid's top line.
        Dim Corner = Function(b As Bitmap) Dark(b, 100 + 12, GridTop(b, 100, 9 * 24) + 12)
        Assert.False(Corner(Pages.Pages(0)))
        Assert.True(Corner(Pages.Pages(1)))
    End Sub

    <Fact>
    Public Sub HelpCallsTheHtmlHelpOfWindows()
        Dim f As frmMain = Start()
        Assert.EndsWith("\XWordDotNet\NorveFen.chm", HTMLHelp.HelpName)
        Click(f, 19)
        Assert.Equal("Help needs hhctrl.ocx, the HTML Help of Windows", Messages(0))
    End Sub
End Class
