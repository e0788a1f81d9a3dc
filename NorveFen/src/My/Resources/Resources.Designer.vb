Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NorveFen.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Searching Function.
        '''</summary>
        Friend ReadOnly Property B00() As String
            Get
                Return ResourceManager.GetString("B00", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Bookmark a Referal.
        '''</summary>
        Friend ReadOnly Property B01() As String
            Get
                Return ResourceManager.GetString("B01", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Create a New Referal.
        '''</summary>
        Friend ReadOnly Property B02() As String
            Get
                Return ResourceManager.GetString("B02", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Referal Review Screen.
        '''</summary>
        Friend ReadOnly Property B03() As String
            Get
                Return ResourceManager.GetString("B03", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Amendment Screen.
        '''</summary>
        Friend ReadOnly Property B04() As String
            Get
                Return ResourceManager.GetString("B04", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to System Management.
        '''</summary>
        Friend ReadOnly Property B05() As String
            Get
                Return ResourceManager.GetString("B05", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to General Enquiries (AF, CAF, CLF).
        '''</summary>
        Friend ReadOnly Property B06() As String
            Get
                Return ResourceManager.GetString("B06", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Employment Enquiries (AF, CAF, CLF).
        '''</summary>
        Friend ReadOnly Property B07() As String
            Get
                Return ResourceManager.GetString("B07", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Claims Enquiries (AF, CAF, CLF).
        '''</summary>
        Friend ReadOnly Property B08() As String
            Get
                Return ResourceManager.GetString("B08", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Consultants Enquiries (AF, CAF, CLF).
        '''</summary>
        Friend ReadOnly Property B09() As String
            Get
                Return ResourceManager.GetString("B09", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Deletion / Suppress.
        '''</summary>
        Friend ReadOnly Property B10() As String
            Get
                Return ResourceManager.GetString("B10", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Deletion / Suppress Review Screen.
        '''</summary>
        Friend ReadOnly Property B11() As String
            Get
                Return ResourceManager.GetString("B11", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Medical Enquiries.
        '''</summary>
        Friend ReadOnly Property B12() As String
            Get
                Return ResourceManager.GetString("B12", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Allocation In/Out.
        '''</summary>
        Friend ReadOnly Property B13() As String
            Get
                Return ResourceManager.GetString("B13", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Allocation In/Out Review Screen.
        '''</summary>
        Friend ReadOnly Property B14() As String
            Get
                Return ResourceManager.GetString("B14", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Audit All.
        '''</summary>
        Friend ReadOnly Property B15() As String
            Get
                Return ResourceManager.GetString("B15", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Invoicing.
        '''</summary>
        Friend ReadOnly Property B16() As String
            Get
                Return ResourceManager.GetString("B16", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Retainer Fees.
        '''</summary>
        Friend ReadOnly Property B17() As String
            Get
                Return ResourceManager.GetString("B17", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Referral Fees.
        '''</summary>
        Friend ReadOnly Property B18() As String
            Get
                Return ResourceManager.GetString("B18", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Consultant Payables.
        '''</summary>
        Friend ReadOnly Property B19() As String
            Get
                Return ResourceManager.GetString("B19", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Transcription Costs.
        '''</summary>
        Friend ReadOnly Property B20() As String
            Get
                Return ResourceManager.GetString("B20", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Diary Review Screen.
        '''</summary>
        Friend ReadOnly Property B21() As String
            Get
                Return ResourceManager.GetString("B21", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Letter Register Entries.
        '''</summary>
        Friend ReadOnly Property B22() As String
            Get
                Return ResourceManager.GetString("B22", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Game Plan.
        '''</summary>
        Friend ReadOnly Property B23() As String
            Get
                Return ResourceManager.GetString("B23", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Quality Review.
        '''</summary>
        Friend ReadOnly Property B24() As String
            Get
                Return ResourceManager.GetString("B24", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Workbasket.
        '''</summary>
        Friend ReadOnly Property B25() As String
            Get
                Return ResourceManager.GetString("B25", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Housekeeping.
        '''</summary>
        Friend ReadOnly Property B26() As String
            Get
                Return ResourceManager.GetString("B26", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Print Preview.
        '''</summary>
        Friend ReadOnly Property B27() As String
            Get
                Return ResourceManager.GetString("B27", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Print Previews.
        '''</summary>
        Friend ReadOnly Property B28() As String
            Get
                Return ResourceManager.GetString("B28", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to a letter greeting.
        '''</summary>
        Friend ReadOnly Property B29() As String
            Get
                Return ResourceManager.GetString("B29", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Reports Department.
        '''</summary>
        Friend ReadOnly Property B30() As String
            Get
                Return ResourceManager.GetString("B30", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Friendly Dialogues.
        '''</summary>
        Friend ReadOnly Property B31() As String
            Get
                Return ResourceManager.GetString("B31", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Friendly Dialogues Payroll.
        '''</summary>
        Friend ReadOnly Property B32() As String
            Get
                Return ResourceManager.GetString("B32", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Years End Tax Forms.
        '''</summary>
        Friend ReadOnly Property B33() As String
            Get
                Return ResourceManager.GetString("B33", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Debtors.
        '''</summary>
        Friend ReadOnly Property B34() As String
            Get
                Return ResourceManager.GetString("B34", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Create.
        '''</summary>
        Friend ReadOnly Property B35() As String
            Get
                Return ResourceManager.GetString("B35", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Amend.
        '''</summary>
        Friend ReadOnly Property B36() As String
            Get
                Return ResourceManager.GetString("B36", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized System.Drawing.Bitmap similar to (Bitmap).
        '''</summary>
        Friend ReadOnly Property Check_Mark_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Check_Mark_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized System.Drawing.Bitmap similar to (Bitmap).
        '''</summary>
        Friend ReadOnly Property delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized System.Drawing.Bitmap similar to (Bitmap).
        '''</summary>
        Friend ReadOnly Property exitfrom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exitfrom", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Searching Function.
        '''</summary>
        Friend ReadOnly Property H101() As String
            Get
                Return ResourceManager.GetString("H101", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Bookmark a Referal.
        '''</summary>
        Friend ReadOnly Property H102() As String
            Get
                Return ResourceManager.GetString("H102", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Create a New Referal.
        '''</summary>
        Friend ReadOnly Property H103() As String
            Get
                Return ResourceManager.GetString("H103", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Referal Review Screen.
        '''</summary>
        Friend ReadOnly Property H104() As String
            Get
                Return ResourceManager.GetString("H104", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Amendment Screen.
        '''</summary>
        Friend ReadOnly Property H105() As String
            Get
                Return ResourceManager.GetString("H105", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to System Management.
        '''</summary>
        Friend ReadOnly Property H106() As String
            Get
                Return ResourceManager.GetString("H106", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to General Enquiries (AF, CAF, CLF).
        '''</summary>
        Friend ReadOnly Property H107() As String
            Get
                Return ResourceManager.GetString("H107", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Employment Enquiries (AF, CAF, CLF).
        '''</summary>
        Friend ReadOnly Property H108() As String
            Get
                Return ResourceManager.GetString("H108", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Claims Enquiries (AF, CAF, CLF).
        '''</summary>
        Friend ReadOnly Property H109() As String
            Get
                Return ResourceManager.GetString("H109", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Consultants Enquiries (AF, CAF, CLF).
        '''</summary>
        Friend ReadOnly Property H110() As String
            Get
                Return ResourceManager.GetString("H110", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Deletion / Suppress.
        '''</summary>
        Friend ReadOnly Property H111() As String
            Get
                Return ResourceManager.GetString("H111", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Deletion / Suppress Review Screen.
        '''</summary>
        Friend ReadOnly Property H112() As String
            Get
                Return ResourceManager.GetString("H112", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Medical Enquiries.
        '''</summary>
        Friend ReadOnly Property H113() As String
            Get
                Return ResourceManager.GetString("H113", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to .
        '''</summary>
        Friend ReadOnly Property H114() As String
            Get
                Return ResourceManager.GetString("H114", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Audit All.
        '''</summary>
        Friend ReadOnly Property H115() As String
            Get
                Return ResourceManager.GetString("H115", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Invoicing.
        '''</summary>
        Friend ReadOnly Property H116() As String
            Get
                Return ResourceManager.GetString("H116", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Retainer Fees.
        '''</summary>
        Friend ReadOnly Property H117() As String
            Get
                Return ResourceManager.GetString("H117", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Referral Fees.
        '''</summary>
        Friend ReadOnly Property H118() As String
            Get
                Return ResourceManager.GetString("H118", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Consultant Payables.
        '''</summary>
        Friend ReadOnly Property H119() As String
            Get
                Return ResourceManager.GetString("H119", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Transcription Costs.
        '''</summary>
        Friend ReadOnly Property H120() As String
            Get
                Return ResourceManager.GetString("H120", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Diary Review Screen.
        '''</summary>
        Friend ReadOnly Property H121() As String
            Get
                Return ResourceManager.GetString("H121", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Letter Register Entries.
        '''</summary>
        Friend ReadOnly Property H122() As String
            Get
                Return ResourceManager.GetString("H122", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Game Plan.
        '''</summary>
        Friend ReadOnly Property H123() As String
            Get
                Return ResourceManager.GetString("H123", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Quality Review.
        '''</summary>
        Friend ReadOnly Property H124() As String
            Get
                Return ResourceManager.GetString("H124", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Workbasket.
        '''</summary>
        Friend ReadOnly Property H125() As String
            Get
                Return ResourceManager.GetString("H125", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Housekeeping.
        '''</summary>
        Friend ReadOnly Property H126() As String
            Get
                Return ResourceManager.GetString("H126", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Print Preview.
        '''</summary>
        Friend ReadOnly Property H127() As String
            Get
                Return ResourceManager.GetString("H127", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Print Previews.
        '''</summary>
        Friend ReadOnly Property H128() As String
            Get
                Return ResourceManager.GetString("H128", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to a letter greeting.
        '''</summary>
        Friend ReadOnly Property H129() As String
            Get
                Return ResourceManager.GetString("H129", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Reports Department.
        '''</summary>
        Friend ReadOnly Property H130() As String
            Get
                Return ResourceManager.GetString("H130", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Friendly Dialogues.
        '''</summary>
        Friend ReadOnly Property H131() As String
            Get
                Return ResourceManager.GetString("H131", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Friendly Dialogues Payroll.
        '''</summary>
        Friend ReadOnly Property H132() As String
            Get
                Return ResourceManager.GetString("H132", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Years End Tax Forms.
        '''</summary>
        Friend ReadOnly Property H133() As String
            Get
                Return ResourceManager.GetString("H133", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Debtors.
        '''</summary>
        Friend ReadOnly Property H134() As String
            Get
                Return ResourceManager.GetString("H134", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Create.
        '''</summary>
        Friend ReadOnly Property H135() As String
            Get
                Return ResourceManager.GetString("H135", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Amend.
        '''</summary>
        Friend ReadOnly Property H136() As String
            Get
                Return ResourceManager.GetString("H136", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Staff Diary.
        '''</summary>
        Friend ReadOnly Property H137() As String
            Get
                Return ResourceManager.GetString("H137", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Letter Register Entries.
        '''</summary>
        Friend ReadOnly Property H138() As String
            Get
                Return ResourceManager.GetString("H138", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cover Entry.
        '''</summary>
        Friend ReadOnly Property H139() As String
            Get
                Return ResourceManager.GetString("H139", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Amend.
        '''</summary>
        Friend ReadOnly Property H140() As String
            Get
                Return ResourceManager.GetString("H140", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ad Hoc Notes Screen.
        '''</summary>
        Friend ReadOnly Property H141() As String
            Get
                Return ResourceManager.GetString("H141", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Housekeeping.
        '''</summary>
        Friend ReadOnly Property H142() As String
            Get
                Return ResourceManager.GetString("H142", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized System.Drawing.Bitmap similar to (Bitmap).
        '''</summary>
        Friend ReadOnly Property none() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("none", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized System.Drawing.Bitmap similar to (Bitmap).
        '''</summary>
        Friend ReadOnly Property Save() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Save", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized System.Drawing.Bitmap similar to (Bitmap).
        '''</summary>
        Friend ReadOnly Property Search() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Search", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized System.Drawing.Bitmap similar to (Bitmap).
        '''</summary>
        Friend ReadOnly Property ss049() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss049", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized System.Drawing.Bitmap similar to (Bitmap).
        '''</summary>
        Friend ReadOnly Property tick() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tick", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
