Partial Class Frm서식편집
    Inherits DevComponents.DotNetBar.OfficeForm

End Class
