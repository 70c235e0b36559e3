Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TimeTracker.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property _New() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("New", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _Next() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Next", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Add5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Add5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AddFile() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AddFile", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ApproveHistory2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ApproveHistory2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property attach_file() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("attach_file", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property attachment_CP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("attachment_CP", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property attachment_sCP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("attachment_sCP", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Attachment1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Attachment1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Attachment2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Attachment2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property back_date_wizard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("back_date_wizard", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BackDated2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BackDated2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property backup() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("backup", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property backup_CP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("backup_CP", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bAdd2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bAdd2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bFolder2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bFolder2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bRefresh2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bRefresh2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Calendar2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Calendar2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checkbox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("checkbox", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checkbox1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("checkbox1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Close() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Close", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Close2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Close2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property contax() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("contax", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Database2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Database2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DBVersion_2024() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DBVersion-2024", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DBVersion_2024a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DBVersion-2024a", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DBVersion2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DBVersion2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Delete", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Delete2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Delete2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dms() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dms", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DMS_Folder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DMS_Folder", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dmsCP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dmsCP", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Dollars() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Dollars", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("edit", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Edit2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Edit2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("edit3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Employee_2018() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Employee-2018", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property employee_wizard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("employee_wizard", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property excel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("excel", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Excel2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Excel2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property expense() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("expense", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Expense_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Expense 32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property expense_wizard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("expense_wizard", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property expense2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("expense2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Expense2022a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Expense2022a", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Expired() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Expired", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Expired_2024() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Expired-2024", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Expired1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Expired1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Expired2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Expired2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FieldChooser2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FieldChooser2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Fileexport() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fileexport", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Fileimport() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fileimport", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FileView() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FileView", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Finish_2018() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Finish-2018", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property finish_green_wizard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("finish_green_wizard", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property finish_orange_wizard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("finish_orange_wizard", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ftp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ftp", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gear() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gear", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gear1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gear1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property green_left() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("green_left", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property green_right() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("green_right", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property holiday_wizard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("holiday_wizard", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property I_Agree() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("I-Agree", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property I_Agree_2024() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("I-Agree-2024", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property I_Agree_Free_2024() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("I-Agree-Free-2024", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IAgree2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IAgree2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IAgreeFree2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IAgreeFree2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property leave() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("leave", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Leave_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Leave 32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Leave2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Leave2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Leave2022a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Leave2022a", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property left2022b16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("left2022b16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property left2022b16Fill() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("left2022b16Fill", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property left2022w16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("left2022w16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property left2022w16Fill() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("left2022w16Fill", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property licence() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("licence", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property link() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("link", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property list() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("list", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Lite_Non_C_Drive_2024() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Lite-Non-C-Drive-2024", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LiteNonCDrive2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LiteNonCDrive2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lock", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lock_approved() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lock_approved", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lock_open() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lock_open", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lock_rejected() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lock_rejected", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Lock2022w() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Lock2022w", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Lock3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Lock3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LockApprove2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LockApprove2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LockOpen2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LockOpen2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LockReject2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LockReject2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Login2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Login2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LoginBg2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LoginBg2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LoginButton2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LoginButton2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Logo_2024() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Logo_2024", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Main_2024() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Main-2024", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Main_Menu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Main-Menu", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Main2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Main2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property minimized2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("minimized2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MISPie2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MISPie2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Money() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Money", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property more2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("more2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property moreinfo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("moreinfo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property New2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("New2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Next_2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Next-2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Notes2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Notes2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ok", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Ok2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ok2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property options2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("options2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property orange_left() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("orange_left", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property orange_right() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("orange_right", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property over_time_wizard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("over_time_wizard", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property overtime2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("overtime2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pie_2018_b() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pie-2018-b", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Previous() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Previous", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Previous_2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Previous-2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property project_manager_wizard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("project_manager_wizard", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property project_wizard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("project_wizard", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Project2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Project2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property projects_folder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("projects_folder", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property quick_links() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("quick_links", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("refresh", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RejectHistory2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RejectHistory2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reload() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reload", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property report() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("report", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reporting_manager_wizard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reporting_manager_wizard", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Reports2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Reports2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property right2022b16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("right2022b16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property right2022b16Fill() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("right2022b16Fill", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Right2022w16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Right2022w16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Right2022w16Fill() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Right2022w16Fill", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RM2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RM2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Save() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Save", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Save2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Save2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property search() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("search", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Search_w_2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Search-w-2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Search2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Search2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property seemore() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("seemore", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Skip_2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Skip-2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property skip_gray_wizard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("skip_gray_wizard", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property skip_orange_wizard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("skip_orange_wizard", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SmartReport2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SmartReport2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GalbetiaLogo() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("GalbetiaLogo", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SpinsoLogo() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("SpinsoLogo", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Splash() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Splash", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Splash_2024() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Splash_2024", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stamp1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("stamp1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property task_wizard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("task_wizard", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Task2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Task2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ThinClient() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThinClient", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ThinClient_2024() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThinClient-2024", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ThinClient2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThinClient2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Trail() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Trail", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property trash_bin() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("trash_bin", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TT_dashboard_2023() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TT_dashboard_2023", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TT_dashboard_2023a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TT_dashboard_2023a", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TT_Login_2024() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TT-Login-2024", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TT_Logo_2026_New() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("TT_Logo_2026_New", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Upload_256x256() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Upload_256x256", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property user2022w() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user2022w", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Verify_Lic_2018() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Verify-Lic-2018", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Verify2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Verify2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property View2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("View2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w_Attachment_S_2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w-Attachment_S_2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w_Attachment2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w-Attachment2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w_db_Path_2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w-db-Path-2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w2020_Admin() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w2020_Admin", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property weekly_off_wizard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("weekly_off_wizard", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property WeeklyOff2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WeeklyOff2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property welcome2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("welcome2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wizard_finish() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wizard-finish", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wizard_finish_2024() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wizard-finish-2024", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wizard_main() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wizard-main", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wizard_main_2024() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wizard-main-2024", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wizardfinish2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wizardfinish2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wizardmain2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wizardmain2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wZoom2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wZoom2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property zoom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zoom", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Zoom2022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Zoom2022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
