''' Address Entry Form
''' Provide access to properties to parent tag in order to allow adding of tag object to page and address data to be retrieved by user

Public MustInherit Class AddressBox
    Inherits System.Web.UI.UserControl


    '======================== Code to Handle Page Initialize Events

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    ''' <summary>
    ''' <para>Page Initialize event handler</para>
    ''' <para>Manually initialize controls</para>
    ''' </summary>
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: This method call is required by the Web Form Designer
        'Do not modify it using the code editor.
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' <para>Page Load event handler</para>
    ''' <para>Manually initialize controls</para>
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Put user code to initialize the page here

    End Sub

    ''' <summary>
    ''' <para>OK button click event handler</para>
    ''' <para>Pass ClickEvent to calling tag</para>
    ''' </summary>
    Private Sub butOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOK.Click
        OnClick(EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' <para>Click Event handler</para>
    ''' <para>Pass Event forward to subclasses</para>
    ''' </summary>
    Public Event Click(ByVal sender As Object, ByVal e As EventArgs)

    Protected Overridable Sub OnClick(ByVal e As EventArgs)

        RaiseEvent Click(Me, e)

    End Sub


    '======================================== Custom Property Definitions

    ''' <summary>
    ''' <para>Access to assembled address in: </para>
    ''' <list type="bullet">
    '''   <item>First Middle Last</item>
    ''' </list>
    ''' </summary>
    Public ReadOnly Property [Name]() As String

        ' Name property
        Get

            ' Force child controls to be created
            EnsureChildControls()

            If txtMiddleInitial.Text <> "" Then

                Return txtFirstName.Text + " " + txtMiddleInitial.Text + " " + txtLastName.Text

            Else

                Return txtFirstName.Text + " " + txtLastName.Text

            End If
        End Get

    End Property

    ''' <summary>
    ''' <para>Access to assembled address in at least: </para>
    ''' <list type="bullet">
    '''   <item>Street Address 1</item>
    ''' </list>
    ''' <para>Additional Addresses are separated by a break</para>
    ''' </summary>
    Public ReadOnly Property [Street]() As String

        ' Street property
        Get

            ' Force child controls to be created
            EnsureChildControls()

            If txtStreetAddress2.Text <> "" Then

                Return System.Web.HttpUtility.HtmlEncode(txtStreetAddress1.Text) + "<br>" + System.Web.HttpUtility.HtmlEncode(txtStreetAddress2.Text)

            Else
                EnsureChildControls()
                Return System.Web.HttpUtility.HtmlEncode(txtStreetAddress1.Text)

            End If
        End Get

    End Property

    ''' <summary>
    ''' <para>Access to City Portion of Address</para>
    ''' </summary>
    Public ReadOnly Property [City]() As String

        ' City property
        Get

            ' Force child controls to be created
            EnsureChildControls()

            Return txtCity.Text

        End Get

    End Property

    ''' <summary>
    ''' <para>Access to State Portion of Address</para>
    ''' </summary>
    Public ReadOnly Property [State]() As String

        ' State property
        Get

            ' Force child controls to be created
            EnsureChildControls()

            Return drpState.SelectedItem.Value

        End Get

    End Property


    ''' <summary>
    ''' <para>Access to ZIP Portion of Address</para>
    ''' </summary>
    Public ReadOnly Property [ZIP]() As String

        ' ZIP property
        Get

            ' Force child controls to be created
            EnsureChildControls()

            Return txtZip.Text

        End Get

    End Property


    ''' <summary>
    ''' <para>Read/Write Access to Style Parameters</para>
    ''' </summary>
    Public Property [Style]() As String

        ' Style property
        Get

            ' Force child controls to be created
            EnsureChildControls()

            Return pnlGrid.Attributes.Item("style")

        End Get

        Set(ByVal Value As String)
            ' Force child controls to be created
            EnsureChildControls()

            pnlGrid.Attributes.Item("style") = Value

        End Set

    End Property
End Class
