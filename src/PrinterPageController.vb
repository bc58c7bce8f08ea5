''' <summary>
''' The standard print controller, whose printed page under Mono takes the text where the lines are: libgdiplus
''' turns a printed page's lines from hundredths of an inch into points but draws its text at the points given,
''' so the page is drawn in points scaled to hundredths of an inch. Elsewhere it is the standard controller.
''' </summary>
Public Class PrinterPageController
    Inherits Printing.StandardPrintController

    Public Overrides Function OnStartPage(ByVal document As Printing.PrintDocument, ByVal e As Printing.PrintPageEventArgs) As Graphics
        Dim Page As Graphics = MyBase.OnStartPage(document, e)
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            Page.PageUnit = GraphicsUnit.Point
            Page.ResetTransform()
            Page.ScaleTransform(0.72F, 0.72F)
        End If
        Return Page
    End Function
End Class
