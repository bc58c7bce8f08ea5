Imports System.Data.SqlClient

Namespace EVTELIO
    ''' <summary>
    ''' The connections and codes handed to the EVTELIO reports: Developer sets the connections at
    ''' start-up, AddressBookMDI the donation centre and company before it opens a report.
    ''' </summary>
    Public Class ModuleClass
        Public Shared VAR_SQLCON As SqlConnection
        Public Shared SYDARA_CON As SqlConnection
        Public Shared DonationCentreCode As String
        Public Shared company_code As String
    End Class
End Namespace
