' Supplies the UI language setting, looks up display strings for Arabic or English, and turns
' DevExpress forms and panels to right-to-left. Setting Language records the id and the text
' direction in the module's shared fields. GetLocalRes reads only the id, while SwitchRTL and
' SwitchForm read only the direction. So Language should be set before either switch is called on
' a form or panel.
Imports System.Resources
Imports DevExpress.XtraEditors
Module LocalMdl
    ''' <summary>
    ''' Looks up the "LORSAZO.Resource" resource set in the running assembly.
    ''' </summary>
    Public resManager As New ResourceManager("LORSAZO.Resource", System.Reflection.Assembly.GetExecutingAssembly())
    ''' <summary>
    ''' Id 2 selects Arabic in GetLocalRes and right-to-left in the Language setter. Any other value
    ''' selects English and left-to-right.
    ''' </summary>
    Private _LanguageId As Integer = 1
    Private _Language As String = "en"
    ''' <summary>
    ''' Starts as "LTR" and is changed only by the Language setter, so SwitchRTL and SwitchForm do
    ''' nothing until Language is set to 2.
    ''' </summary>
    Private Dir As String = "LTR"

    Public Property LanguageId() As Integer
        Get
            Return _LanguageId
        End Get
        Set(ByVal value As Integer)
            _LanguageId = value
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes the numeric id through LanguageId, but its setter also sets the direction
    ''' that the layout subs rely on.
    ''' </summary>
    Public Property Language() As Integer
        Get
            Return LanguageId
        End Get
        Set(ByVal value As Integer)
            LanguageId = value
            If LanguageId = 2 Then
                Dir = "RTL"
            Else
                Dir = "LTR"
            End If
        End Set
    End Property
    ''' <summary>
    ''' Returns the Arabic text when LanguageId is 2 and the English text for any other id. A key
    ''' with no case returns an empty string rather than raising an error, so a misspelled key shows
    ''' up as blank text.
    ''' </summary>
    Public Function GetLocalRes(ByVal ResName As String) As String
        Dim Ret As String
        If LanguageId = 2 Then
            Select Case ResName
                Case "_New"
                    Ret = "[جديد]"
                Case "Active"
                    Ret = "فعال"
                Case "Cancel"
                    Ret = "إغلاق"
                Case "ConcurrentUsersExceeded"
                    Ret = "تم تجاوز الحد الأقصى من المستخدمين المتزامنين"
                Case "Confirm"
                    Ret = "تأكيد"
                Case "ConfirmPassword"
                    Ret = "أدخل تأكيد كلمة المرور"
                Case "Copyright"
                    Ret = "جميع الحقوق محفوظة © " & ChrW(&HA0) & "2015"
                Case "CreatedBy"
                    ' The {0} and {1} placeholders are left for the caller to fill, for example
                    ' with String.Format.
                    Ret = "أضيف بواسطة: {0} في {1}"
                Case "DeactivatedAccount"
                    Ret = "لقد تم تعطيل حسابك!"
                Case "DefaultNoneText"
                    Ret = "--لا يوجد--"
                Case "dir"
                    ' Lets callers read the direction as a string without reaching the private Dir
                    ' field.
                    Ret = "RTL"
                Case "DisplayName"
                    Ret = "الإسم الكامل"
                Case "ExpireAlert"
                    Ret = "إنتباه، إن الفترة التجريبية لهذا البرنامج ستنتهي خلال {0} أيام!"
                Case "ExpiredSoftware"
                    Ret = "إن الفترة التجريبية للنظام إنتهت!"
                Case "ForgotPassword"
                    Ret = "نسيت كلمة المرور؟"
                Case "General"
                    Ret = "عام"
                Case "Id"
                    Ret = "الرقم"
                Case "InvalidUsernameOrPassword"
                    Ret = "اسم المستخدم أو كلمة المرور غير صحيحة"
                Case "LangId"
                    Ret = "2"
                Case "Language"
                    Ret = "ar"
                Case "Login"
                    Ret = "دخول"
                Case "ModifiedBy"
                    Ret = "عدل بواسطة: {0} في {1}"
                Case "MultiSessionNotAllowed"
                    Ret = "البرنامج مفتوح باسم المستخدم '{0}'. {1} هل تريد إغلاقه لتتمكن من عملية الدخول؟"
                Case "NamedUsersExceeded"
                    Ret = "تم تجاوز الحد الأقصى من المستخدمين المحددين"
                Case "NoAllowedCompany"
                    Ret = "لا يوجد شركة متاحة"
                Case "Password"
                    Ret = "كلمة المرور"
                Case "PasswordRecoveryMsg"
                    Ret = "أدخل إسم المستخدم ثم إضغط زر إسترجاع كلمة المرور"
                Case "ProductTitle"
                    Ret = "LORSAZO - نظام إدارة الموارد"
                Case "RecoverPassword"
                    Ret = "إسترجاع كلمة المرور"
                Case "RequiredField"
                    Ret = "حقل مطلوب"
                Case "Save"
                    Ret = "حفظ"
                Case "SearchTypes"
                    ' Holds seven comma-separated entries in the same order as the English list,
                    ' so callers can split both lists into matching items.
                    Ret = "قيد,حساب,عميل,مورد, مصرف,موظف,منتج"
                Case "SysAdmin"
                    Ret = "مسؤول النظام"
                Case "UnlicensedSoftware"
                    Ret = "إن هذا البرنامج غير مرخص!"
                Case "User"
                    Ret = "مستخدم"
                Case "Username"
                    Ret = "اسم المستخدم"
                Case "Version"
                    ' Takes four placeholders for the four version number parts.
                    Ret = "النسخة {0}.{1}.{2}.{3}"
                Case "RememberMe"
                    Ret = "تذكرني"
                Case Else
                    Ret = ""
            End Select
            Return Ret
        Else
            Select Case ResName
                Case "_New"
                    Ret = "[New]"
                Case "Active"
                    Ret = "Active"
                Case "Cancel"
                    Ret = "Cancel"
                Case "ConcurrentUsersExceeded"
                    Ret = "Concurrent users limit has been exceeded."
                Case "Confirm"
                    Ret = "Confirm"
                Case "ConfirmPassword"
                    Ret = "Confirm password"
                Case "Copyright"
                    Ret = "Copyright © " & ChrW(&HA0) & "2015"
                Case "CreatedBy"
                    Ret = "Created by: {0} on {1}"
                Case "DeactivatedAccount"
                    Ret = "Account has been deactivated!"
                Case "DefaultNoneText"
                    Ret = "--Not Available--"
                Case "dir"
                    Ret = "LTR"
                Case "DisplayName"
                    Ret = "DisplayName"
                Case "ExpireAlert"
                    Ret = "This software will expire after {0} days!"
                Case "ExpiredSoftware"
                    Ret = "This software has been expired!"
                Case "ForgotPassword"
                    Ret = "Forgot password?"
                Case "General"
                    Ret = "General"
                Case "Id"
                    Ret = "Id"
                Case "InvalidUsernameOrPassword"
                    Ret = "Invalid username or password !"
                Case "LangId"
                    Ret = "1"
                Case "Language"
                    Ret = "en"
                Case "Login"
                    Ret = "Login"
                Case "ModifiedBy"
                    Ret = "Modified by: {0} on {1}"
                Case "MultiSessionNotAllowed"
                    Ret = "Another session is already opened for {0}.{1}Do you want to terminate other session?"
                Case "NamedUsersExceeded"
                    Ret = "Named users limit has been exceeded."
                Case "NoAllowedCompany"
                    Ret = "No allowed company"
                Case "Password"
                    Ret = "Password"
                Case "PasswordRecoveryMsg"
                    Ret = "Enter your username then click Recover Password button:"
                Case "ProductTitle"
                    Ret = "LORSAZO - Enterprise Resource Planning"
                Case "RecoverPassword"
                    Ret = "Recover Password"
                Case "RequiredField"
                    Ret = "Required information"
                Case "Save"
                    Ret = "Save"
                Case "SearchTypes"
                    Ret = "Voucher,Account,Customer,Vendor,Bank,Employee,Product"
                Case "SysAdmin"
                    Ret = "Sys. Admin"
                Case "UnlicensedSoftware"
                    Ret = "This software is not licensed!"
                Case "User"
                    Ret = "User"
                Case "Username"
                    Ret = "Username"
                Case "Version"
                    Ret = "Version {0}.{1}.{2}.{3}"
                Case "RememberMe"
                    Ret = "Keep me logged in"
                Case Else
                    Ret = ""
            End Select
            Return Ret
        End If
    End Function
    ''' <summary>
    ''' Mirrors only the panel's direct children; controls nested inside those children keep their
    ''' own positions.
    ''' </summary>
    Public Sub SwitchRTL(ByVal pnl As PanelControl)
        If Dir = "RTL" Then
            For Each c As Control In pnl.Controls
                Try
                    c.RightToLeft = Windows.Forms.RightToLeft.Yes
                    ' Reflects the X position across the panel's width. For example, with a panel
                    ' 400 wide and a child 100 wide at X 20, the new X is 400 - 100 - 20 = 280.
                    ' Running this a second time gives 400 - 100 - 280 = 20, so calling the sub
                    ' twice on the same panel moves everything back.
                    c.Location = New Point(pnl.Size.Width - c.Size.Width - c.Location.X, c.Location.Y)
                Catch ex As Exception

                End Try

            Next
        End If
    End Sub
    ''' <summary>
    ''' Only switches to right-to-left; a form that is already right-to-left is never set back to
    ''' left-to-right here.
    ''' </summary>
    Public Sub SwitchForm(ByVal frm As XtraForm)
        If Dir = "RTL" Then
            ' In WinForms, RightToLeftLayout mirrors the form only when RightToLeft is also Yes,
            ' so both properties are set together.
            frm.RightToLeftLayout = True
            frm.RightToLeft = Windows.Forms.RightToLeft.Yes
        End If
    End Sub
End Module
