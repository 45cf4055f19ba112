' Stand-in for the DigitPad server control of the custom controls library that
' WebForm1 uses and this repository doesn't hold: ten buttons, 0 to 9; each press
' appends its digit to Value and raises Click.

Public Class DigitPad
    Inherits System.Web.UI.Control
    Implements System.Web.UI.IPostBackDataHandler

    Public Event Click(ByVal sender As Object, ByVal e As EventArgs)

    ' Digits pressed so far, kept in view state across postbacks
    Public Property Value() As String
        Get
            Return CStr(ViewState("Value"))
        End Get
        Set(ByVal Value As String)
            ViewState("Value") = Value
        End Set
    End Property

    Protected Overrides Sub Render(ByVal writer As System.Web.UI.HtmlTextWriter)
        For digit As Integer = 0 To 9
            writer.Write("<input type=""submit"" name=""" & UniqueID & """ value=""" & digit & """ />")
        Next
    End Sub

    ' The pressed button posts its digit under this control's name
    Public Function LoadPostData(ByVal postDataKey As String, ByVal postCollection As System.Collections.Specialized.NameValueCollection) As Boolean Implements System.Web.UI.IPostBackDataHandler.LoadPostData
        Value &= postCollection(postDataKey)
        Return True
    End Function

    Public Sub RaisePostDataChangedEvent() Implements System.Web.UI.IPostBackDataHandler.RaisePostDataChangedEvent
        RaiseEvent Click(Me, EventArgs.Empty)
    End Sub
End Class
