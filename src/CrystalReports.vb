' The project's own Crystal reports, whose .rpt designs are missing here: each class names the fields
' it prints (the columns of the table its caller gives to SetDataSource) and the parameters its caller
' fills, for the Crystal Reports stand-in (stubs/CrystalReports) to show.

' Refunds between two dates (BillRefundReport). The caller's two queries name the authority column
' AUTHORITY_NAME and REFUND_AUTHORITY: the report prints whichever it is given.
Public Class CRCashRefund
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        MyBase.New(New String() {"RECEIPT_NO", "MR_NO", "PATIENT_NAME", "AUTHORITY_NAME", "REFUND_AUTHORITY", "REFUND_AMOUNT", "CASHIER_NAME"},
                   New String() {"Date1", "Date2", "ParTotal"})
    End Sub
End Class

' Billing cash detail between two dates with its totals (BillingCashDetailReport). The caller's two
' queries name the fourth column NEXT_OF_KIN and REFUND_AUTHORITY.
Public Class CRBillDetail
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        MyBase.New(New String() {"RECEIPT_NO", "MR_NO", "PATIENT_NAME", "NEXT_OF_KIN", "REFUND_AUTHORITY", "REFUND_AMOUNT", "CASHIER_NAME"},
                   New String() {"Date1", "Date2", "ParTotal", "ParAdmCharge", "ParRefundAmount", "ParNetAmount", "CreditAmount"})
    End Sub
End Class

' Damaged optical items, one row per article (DamageReport, summary).
Public Class CRDamageItemSummaryReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        MyBase.New(New String() {"ARTICLE_NAME", "ITEM_TYPE", "DAMAGE_QUANTITY"},
                   New String() {"Date1", "Date2", "ShopName", "ParTotal"})
    End Sub
End Class

' Damaged optical items, each entry with a total row per article (DamageReport, detailed).
Public Class CRDamageItemDetailedReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        MyBase.New(New String() {"ARTICLE_NAME", "ITEM_TYPE", "DATE", "DAMAGE_QUANTITY"},
                   New String() {"Date1", "Date2", "ShopName", "ParTotal"})
    End Sub
End Class
