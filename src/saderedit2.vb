''' <summary>The editing window of warededite2 for the current year's outgoing records.</summary>
Public Class saderedit2
    Inherits warededite2

    Public Sub New()
        Name = "saderedit2"
        RecordType = "صادر"
        ' An outgoing record's own fields, captioned as in sader2.
        Headers = {"", "", "", "", "", "موضوع المعاملة", "", "", "ملاحظات", "جهة الآرسال", "تاريخ الإرسال", "مرفقات", "ملف الحفظ",
            "", "نوعها", "", "", "", "", "", "رقم السجل", "", "رقم الهوية"}
        Text = "تعديل الصادر"
    End Sub
End Class
