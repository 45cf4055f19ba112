' Stand-in for the BarChart server control of the custom controls library that
' WebForm1 uses and this repository doesn't hold: one bar per number in the
' comma-separated Values, each as long as its number in proportion to the largest.

Public Class BarChart
    Inherits System.Web.UI.Control

    Public Property Values() As String

    Protected Overrides Sub Render(ByVal writer As System.Web.UI.HtmlTextWriter)
        Dim numbers() As Double = Array.ConvertAll(Values.Split(","c), Function(s) CDbl(s))
        Dim largest As Double = numbers.Max()
        writer.Write("<div id=""" & ClientID & """>")
        For Each number As Double In numbers
            writer.Write("<div style=""background:steelblue;color:white;width:" & CInt(100 * number / largest) & "%"">" & number & "</div>")
        Next
        writer.Write("</div>")
    End Sub
End Class
