Namespace Cylaza.Mediware.CAS.Core
    Public Class PackageUpdateDto
        Public Property bmcpk_bmcslno As String
        Public Property bmccount As String
        Public Property pdcode As String
        Public Property pt_no As String
        ''' <summary>
        ''' pkcstatusforbilling is written to pkc_billstatus and pkcstatusforpackage to pkc_status.
        ''' </summary>
        Public Property pkcstatusforbilling As String
        Public Property pkcstatusforpackage As String
        Public Property MhCode As String
        Public Property IP As String
        Public Property CLOSEDUSCODE As String
        ''' <summary>
        ''' Must parse as dd/MM/yyyy hh:mm:ss tt in the current culture, or the save throws.
        ''' </summary>
        Public Property CLOSEDDATE As String
    End Class
End Namespace
