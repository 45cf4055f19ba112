Public Class WebForm1
    Inherits System.Web.UI.Page

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: This method call is required by the Web Form Designer
        'Do not modify it using the code editor.
        InitializeComponent()
    End Sub

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Put user code to initialize the page here
    End Sub

    Private Sub Address1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Address1.Click

        Dim sAddress As String

        sAddress = Server.HtmlEncode(Address1.Name) + "<br>" + Address1.Street + "<br>" + Server.HtmlEncode(Address1.City) + "&nbsp;" + Server.HtmlEncode(Address1.State) + "&nbsp;" + Server.HtmlEncode(Address1.ZIP)

        Response.Write(sAddress)

    End Sub

    Private Sub DigitPad1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DigitPad1.Click
        Response.Write(DigitPad1.Value)
    End Sub
End Class
