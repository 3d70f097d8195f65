' Stands in for GrapeCity InputMan for Spread (GcTextBoxCellType) and the GrapeCity namespaces the project imports.
' Written from the project's callers only: a multi-line text cell type.
Namespace GrapeCity.Win.Spread.InputMan.CellType
    Public Class GcTextBoxCellType
        Inherits FarPoint.Win.Spread.CellType.TextCellType

        Public Sub New()
            Multiline = True
            WordWrap = True
        End Sub
    End Class
End Namespace

Namespace GrapeCity.Win.PluginInputMan
    Public Class PluginInfo
    End Class
End Namespace

Namespace GrapeCity.Win.Editors
    Public Class EditorsInfo
    End Class
End Namespace

Namespace GrapeCity.Spreadsheet
    Public Class SpreadsheetInfo
    End Class
End Namespace
