Partial Class Frm서식편집
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend separatorItem As System.Windows.Forms.ToolStripSeparator
End Class
