Namespace My.Resources

    ''' <summary>The program's images, read by name from Resources.resx.</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("ITDepartment.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _Exit() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_Exit", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _Stop() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_Stop", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Admission() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Admission", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Attachment() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Attachment", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Back() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Back", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property background() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("background", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bill_of_document() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bill_of_document", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlackButton() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlackButton", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property button_smallBlue_search() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("button_smallBlue_search", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property button_smallBlue_search1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("button_smallBlue_search1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property button_smallBlue_search4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("button_smallBlue_search4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property capsule_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("capsule_icon", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property circle_256() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("circle_256", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clear() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clear", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Close() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Close", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CriticalError() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CriticalError", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property currency_sign_rupee() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("currency_sign_rupee", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property database() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("database", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Delete() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Delete", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DischargePatient() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DischargePatient", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DMSGB() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DMSGB", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property down() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("down", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property download_database() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("download_database", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Enquiry() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Enquiry", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ESAS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ESAS", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Excel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Excel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Execute() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Execute", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property feedback() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("feedback", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property forward() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("forward", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Gear() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gear", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GlassPrescription() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GlassPrescription", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HoldRoom() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HoldRoom", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property home1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("home1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Login() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Login", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_1_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("login_1_", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Logout() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Logout", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Mail() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Mail", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MenuHeader() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MenuHeader", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MenuTop() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MenuTop", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MenuTopBlue() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MenuTopBlue", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NPCBbg() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NPCBbg", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OMS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OMS", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OMSToolbg() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OMSToolbg", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Options() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Options", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property order() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("order", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PanelBG() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PanelBG", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property patient() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("patient", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property phone() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("phone", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property plus() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("plus", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pre() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pre", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property preview() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("preview", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Print() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Print", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Print1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Print1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("print2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print_preview() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("print_preview", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Printer() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Printer", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PrintPreviewHS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PrintPreviewHS", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Redo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Redo", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Refund_128() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Refund_128", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ReleaseRoom() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ReleaseRoom", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Rename() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rename", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RoomTransfer1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RoomTransfer1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property saveHS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("saveHS", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SecurityLock() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SecurityLock", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Setting() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Setting", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ShowGrid() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ShowGrid", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SISthemeImage() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SISthemeImage", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Sms() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Sms", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SmsService() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SmsService", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property spinner_1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("spinner_1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tick() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tick", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Undo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Undo", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property user_group() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user_group", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Web() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Web", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
