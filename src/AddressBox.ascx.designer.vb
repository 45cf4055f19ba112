Option Strict On
Option Explicit On


Partial Public MustInherit Class AddressBox

    '''<summary>
    '''    butOK control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents butOK As System.Web.UI.WebControls.Button

    '''<summary>
    '''    txtFirstName control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtFirstName As System.Web.UI.WebControls.TextBox

    '''<summary>
    '''    txtMiddleInitial control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtMiddleInitial As System.Web.UI.WebControls.TextBox

    '''<summary>
    '''    txtLastName control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtLastName As System.Web.UI.WebControls.TextBox

    '''<summary>
    '''    pnlGrid control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents pnlGrid As System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''    vldFirstName control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents vldFirstName As System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''    vldLastName control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents vldLastName As System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''    txtStreetAddress1 control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtStreetAddress1 As System.Web.UI.WebControls.TextBox

    '''<summary>
    '''    vldSummary control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents vldSummary As System.Web.UI.WebControls.ValidationSummary

    '''<summary>
    '''    vldStreetAddress1 control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents vldStreetAddress1 As System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''    txtStreetAddress2 control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtStreetAddress2 As System.Web.UI.WebControls.TextBox

    '''<summary>
    '''    txtCity control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtCity As System.Web.UI.WebControls.TextBox

    '''<summary>
    '''    rngZIP control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rngZIP As System.Web.UI.WebControls.RangeValidator

    '''<summary>
    '''    drpState control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents drpState As System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''    txtZip control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtZip As System.Web.UI.WebControls.TextBox

    '''<summary>
    '''    vldCity control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents vldCity As System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''    vldZIP control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents vldZIP As System.Web.UI.WebControls.RequiredFieldValidator
End Class
