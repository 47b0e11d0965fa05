Imports System.Data

Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>The payment reference lists of the cashier's pages. Columns carry the names the pages bind.</summary>
    Public Class OPAdvanceBLL

        ''' <summary>Bank payment types; a code whose first comma-separated part is "B" takes a bank from the bank list.</summary>
        Public Function GetBankPaymentDetails() As DataTable
            Return Fill("SELECT bp_code AS ""Bp_Code"", bpc_paytypes AS ""Bpc_Paytypes"" FROM bank_payment_type ORDER BY bpc_paytypes")
        End Function

        Public Function GetBankDetails() As DataTable
            Return Fill("SELECT bkc_code AS ""Bkc_Code"", bkc_desc AS ""Bkc_Desc"" FROM bank ORDER BY bkc_desc")
        End Function

        Public Function GetSwipemachines() As DataTable
            Return Fill("SELECT swc_code AS ""Swc_Code"", swc_desc AS ""Swc_Desc"", bkc_code AS ""Bkc_Code"" FROM swipe_machine ORDER BY swc_desc")
        End Function

        ''' <summary>The bank code of the swipe machine with this code; "" when there is no such machine.</summary>
        Public Function GetDefaultSwipemachine(ByVal swipeCode As String) As String
            Return Convert.ToString(Scalar("SELECT bkc_code FROM swipe_machine WHERE swc_code = @swc_code", "swc_code", swipeCode))
        End Function

    End Class

End Namespace
