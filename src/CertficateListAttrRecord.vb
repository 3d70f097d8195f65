''' <summary>
''' Value-type record pairing String fields with an AttrCombo column and row index.
''' </summary>
Public Structure CertficateListAttrRecord
    Public BalhangYmd As String
    Public AttrCombo As String
    Public AttrComboCol As Integer
    Public AttrComboRow As Integer
    Public dTypeMenu As String
    Public dTypeMenuList As String
End Structure
