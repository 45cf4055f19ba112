Option Strict On
Option Explicit On


Partial Public Class WebForm1

    '''<summary>
    '''    DigitPad1 control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DigitPad1 As vbCustomControlsSample.DigitPad

    '''<summary>
    '''    Address1 control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Address1 As AddressBox

    '''<summary>
    '''    txtNew control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtNew As System.Web.UI.WebControls.TextBox

    '''<summary>
    '''    BarChart1 control.
    '''</summary>
    '''<remarks>
    '''    Auto-generated field.
    '''    To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BarChart1 As vbCustomControlsSample.BarChart
End Class
