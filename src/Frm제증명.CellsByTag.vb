' Maps tag strings to pairs of cells on the first sheet of sprForm and returns their row and
' column indexes as four-integer tuples. GetUnLockCellByTag and GetSECellByTag each hold their own
' lookup table, but they resolve cells the same way. Most entries look a cell up by a string key
' through the sheet's Cells indexer, and a few use fixed row and column numbers instead. Many tags
' appear in both tables but map to different cells, so the coordinates a caller gets depend on
' which method it calls. A tag that neither table knows returns (-1, -1, -1, -1).
Imports System.Data.SqlClient
Imports pelnodexCalculateStructure.cCalculateStructure
Imports pelnodexModCommon.cSubscription
Imports pelnodexModCommon.cCommon
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports DevExpress.Utils.Taskbar.Core
Imports GrapeCity.Win.PluginInputMan
Imports DevExpress.XtraEditors

Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Unlock Cell Pk 값을 넣으면 해당 셀의 행, 열 인덱스 및 토글될 셀의 행, 열 인덱스를 반환합니다.
    ''' </summary>
    ''' <param name="tagString"></param>
    ''' <returns>(행, 열, 해당 토글 될 행, 해당 토글 될 열) 로 이루어진 ValueTuple</returns>
    Private Function GetUnLockCellByTag(ByVal tagString As String) As (Integer, Integer, Integer, Integer)
        ' Only the first sheet is consulted, so every key and fixed position below must refer to a
        ' cell on Sheets(0).
        Dim targetSheet As SheetView = Me.sprForm.Sheets(0)
        ' Both cells start as Nothing and each Case assigns both together. A tag that matches no
        ' Case leaves both unset, and the guard after End Select turns that into the -1 result.
        Dim reqCell As Cell = Nothing, toggleReqCell As Cell = Nothing

        ' The tag is compared against each Case label as a whole string, so it must match a label
        ' exactly; a near miss falls through without selecting any cell.
        Select Case tagString
            ' Many entries return the same cell twice, so the first and second coordinate pairs
            ' are equal. This one, for example, yields the cb한방과목 cell's row and column in both
            ' halves of the tuple.
            Case "ck_1_5_14" 'Unlock 관리
                reqCell = targetSheet.Cells("cb한방과목") : toggleReqCell = targetSheet.Cells("cb한방과목")
            Case "ck_1_5_15" 'Unlock 관리
                reqCell = targetSheet.Cells("tx_1_5_2") : toggleReqCell = targetSheet.Cells("tx_1_5_2")
            Case "000co_1_5_2" 'Unlock 관리
                reqCell = targetSheet.Cells("dt_1_5_3") : toggleReqCell = targetSheet.Cells("dt_1_5_3")
            ' Here the two cells differ: the first half comes from 000co_1_5_1 and the second from
            ' dt_1_5_3.
            Case "003co_1_5_3" 'Unlock 관리
                reqCell = targetSheet.Cells("000co_1_5_1") : toggleReqCell = targetSheet.Cells("dt_1_5_3")
            Case "005co_2_da1_1" 'Unlock 관리
                reqCell = targetSheet.Cells("dt_2_da1_1") : toggleReqCell = targetSheet.Cells("tx_2_da1_2")
            Case "010co_2_da3_1" 'Unlock 관리
                reqCell = targetSheet.Cells("tx_2_da3_1") : toggleReqCell = targetSheet.Cells("tx_2_da3_8")
            Case "001co_2_ma1_1" 'Unlock 관리
                reqCell = targetSheet.Cells("ck_2_ma1_1") : toggleReqCell = targetSheet.Cells("tx_2_ma1_1")
            Case "ck_2_ma1_8" 'Unlock 관리
                reqCell = targetSheet.Cells("tx_2_ma1_1") : toggleReqCell = targetSheet.Cells("tx_2_ma1_1")
            Case "002co_2_ma2_1"
                reqCell = targetSheet.Cells("ck_2_ma2_1") : toggleReqCell = targetSheet.Cells("tx_2_ma2_2")
            Case "ck_2_ma2_5" 'Unlock 관리
                reqCell = targetSheet.Cells("tx_2_ma2_1") : toggleReqCell = targetSheet.Cells("tx_2_ma2_1")
            Case "ck_2_ma2_6" 'Unlock 관리
                reqCell = targetSheet.Cells("tx_2_ma2_2") : toggleReqCell = targetSheet.Cells("tx_2_ma2_2")
            ' In this table 004co_2_ma3_1 gives the ck_2_ma3_1/ck_2_ma3_2 pair and 005co_2_ma3_1
            ' gives ck_2_ma3_3/ck_2_ma3_4. GetSECellByTag gives the same two tags the opposite
            ' pairs, so the two tables are not interchangeable.
            Case "004co_2_ma3_1"
                reqCell = targetSheet.Cells("ck_2_ma3_1") : toggleReqCell = targetSheet.Cells("ck_2_ma3_2")
            Case "005co_2_ma3_1"
                reqCell = targetSheet.Cells("ck_2_ma3_3") : toggleReqCell = targetSheet.Cells("ck_2_ma3_4")

                '' ##################################################################################
                '' 3.1
            Case "000co_3_ga1_ga1"
                ' These two ga1 tags are swapped in GetSECellByTag, where 000co_3_ga1_ga1 returns
                ' the ga4/ga5 pair and 001co_3_ga1_ga1 returns ga1/ga3.
                reqCell = targetSheet.Cells("ck_3_ga1_ga1") : toggleReqCell = targetSheet.Cells("ck_3_ga1_ga3")
            Case "001co_3_ga1_ga1"
                reqCell = targetSheet.Cells("ck_3_ga1_ga4") : toggleReqCell = targetSheet.Cells("ck_3_ga1_ga5")
            Case "000co_3_ga1_na1"
                reqCell = targetSheet.Cells("ck_3_ga1_na1") : toggleReqCell = targetSheet.Cells("ck_3_ga1_na4")
            Case "000co_3_ga1_da1"
                reqCell = targetSheet.Cells("ck_3_ga1_da1") : toggleReqCell = targetSheet.Cells("ck_3_ga1_da3")
            Case "004co_3_ga1_ra1"
                reqCell = targetSheet.Cells("ck_3_ga1_ra1") : toggleReqCell = targetSheet.Cells("ck_3_ga1_ra3")

                '' ##################################################################################
                '' 3.1.2
            Case "ck_3_ga2_ga1"
                reqCell = targetSheet.Cells("tx_3_ga2_ga1") : toggleReqCell = targetSheet.Cells("tx_3_ga2_ga1")
            Case "ck_3_ga2_ga2"
                reqCell = targetSheet.Cells("tx_3_ga2_ga2") : toggleReqCell = targetSheet.Cells("tx_3_ga2_ga2")
            Case "ck_3_ga2_ga3" 'UnLock 입력임. 이 값을 토글받는건 TagString 이 "ck_3_ga2_ga2" 임.
                ' The first cell comes from a checkbox key and the second from a text key, unlike
                ' the two cases above, where both halves are the same cell.
                reqCell = targetSheet.Cells("ck_3_ga2_ga1") : toggleReqCell = targetSheet.Cells("tx_3_ga2_ga2")
            Case "000co_3_ga2_da1"
                reqCell = targetSheet.Cells("ck_3_ga2_da1") : toggleReqCell = targetSheet.Cells("ck_3_ga2_da2")
            Case "004co_3_ga2_ra1"
                reqCell = targetSheet.Cells("ck_3_ga2_ra2") : toggleReqCell = targetSheet.Cells("ck_3_ga2_ra5")

                '' ##################################################################################
                '' 3.2
            Case "000co_3_ga2_ra1"
                ' In this table 000co_3_ga2_ra1 is a single-cell entry, while GetSECellByTag gives
                ' the same tag the ck_3_ga2_ra2/ck_3_ga2_ra5 pair. For 004co_3_ga2_ra1 the swap
                ' runs the other way.
                reqCell = targetSheet.Cells("ck_3_ga2_ra1") : toggleReqCell = targetSheet.Cells("ck_3_ga2_ra1")
            Case "001co_3_na1_1"
                reqCell = targetSheet.Cells("ck_3_na1_1") : toggleReqCell = targetSheet.Cells("ck_3_na1_2")
            Case "000co_3_na1_1"
                reqCell = targetSheet.Cells("tx_3_na1_1") : toggleReqCell = targetSheet.Cells("tx_3_na1_1")
            Case "000ck_3_na3_1"
                ' Fixed coordinates are used instead of keys, so this tag returns (141, 14, 144,
                ' 28). These numbers are not tied to any key and must be kept in step with the
                ' sheet layout by hand.
                reqCell = targetSheet.Cells(141, 14) : toggleReqCell = targetSheet.Cells(144, 28)
            Case "000ck_3_na3_2"
                reqCell = targetSheet.Cells("tx_3_na3_2") : toggleReqCell = targetSheet.Cells("tx_3_na3_2")
            Case "000ck_3_na3_3"
                reqCell = targetSheet.Cells("tx_3_na3_3") : toggleReqCell = targetSheet.Cells("tx_3_na3_4")
            Case "ck_3_na4_1"
                ' This is a mixed lookup: the first cell is found by key and the second is fixed
                ' at row 152, column 38. The last two tuple items for this tag are therefore
                ' always 152 and 38.
                reqCell = targetSheet.Cells("ck_3_na4_2") : toggleReqCell = targetSheet.Cells(152, 38) '20131226 : 추가됨.
            Case "ck_3_na4_13"
                reqCell = targetSheet.Cells("tx_3_na4_1") : toggleReqCell = targetSheet.Cells("tx_3_na4_1")

                '' ##################################################################################
                '' 3.3
            Case "001co_3_3_na1"
                ' The second cell is fixed at row 158, column 38; the next case uses row 161 in
                ' the same column.
                reqCell = targetSheet.Cells("ck_3_3_na1") : toggleReqCell = targetSheet.Cells(158, 38)
            Case "002co_3_3_da1"
                reqCell = targetSheet.Cells("ck_3_3_da1") : toggleReqCell = targetSheet.Cells(161, 38)

                '' ##################################################################################
                '' 4.4
            Case "001co_4_4_1"
                ' The second cell is tx기타, the same cell that ck_4_4_20 below returns for both
                ' halves.
                reqCell = targetSheet.Cells("ck_4_4_1") : toggleReqCell = targetSheet.Cells("tx기타")
            Case "ck_4_4_20" 'Unlock 관리
                reqCell = targetSheet.Cells("tx기타") : toggleReqCell = targetSheet.Cells("tx기타")
        End Select

        ' An unmatched tag leaves both cells Nothing. If a key lookup ever yields Nothing, that
        ' case is caught here too. Because both cells are checked, a pair with only one cell found
        ' is never returned.
        If reqCell Is Nothing OrElse toggleReqCell Is Nothing Then
            ' -1 is not a valid row or column index, so a caller can test any one item of the
            ' tuple to detect a miss.
            Return (-1, -1, -1, -1)
        End If

        ' The tuple is the first cell's row and column followed by the second cell's row and
        ' column. Its items are unnamed and are reached as Item1 to Item4.
        Return (reqCell.Row.Index, reqCell.Column.Index, toggleReqCell.Row.Index, toggleReqCell.Column.Index)

    End Function

    ''' <summary>
    ''' SE 값을 넣으면 해당 셀의 행, 열 인덱스 및 토글될 셀의 행, 열 인덱스를 반환합니다.
    ''' </summary>
    ''' <param name="tagString"></param>
    ''' <returns>(행, 열, 해당 토글 될 행, 해당 토글 될 열) 로 이루어진 ValueTuple</returns>
    Private Function GetSECellByTag(ByVal tagString As String) As (startRow As Integer, startCol As Integer, endRow As Integer, endCol As Integer)
        ' Uses the same lookup scheme as GetUnLockCellByTag, but the result items are named
        ' startRow, startCol, endRow and endCol. They come from the first and second cell
        ' respectively.
        Dim targetSheet As SheetView = Me.sprForm.Sheets(0)
        Dim reqCell As Cell = Nothing, toggleReqCell As Cell = Nothing

        ' The tag sets overlap only partly with GetUnLockCellByTag. For example, 000co_1_5_3 here
        ' and 003co_1_5_3 there map to the same cells. A tag found only in the other table returns
        ' (-1, -1, -1, -1) here.
        Select Case tagString
            Case "ck_1_5_14" 'SE 관리
                reqCell = targetSheet.Cells("cb한방과목") : toggleReqCell = targetSheet.Cells("cb한방과목")
            Case "ck_1_5_15" 'SE 관리
                reqCell = targetSheet.Cells("tx_1_5_2") : toggleReqCell = targetSheet.Cells("tx_1_5_2")
            Case "000co_1_5_2" 'SE 관리
                reqCell = targetSheet.Cells("dt_1_5_3") : toggleReqCell = targetSheet.Cells("dt_1_5_3")
            Case "000co_1_5_3"
                reqCell = targetSheet.Cells("000co_1_5_1") : toggleReqCell = targetSheet.Cells("dt_1_5_3")
            Case "000co_2_da1_1"
                reqCell = targetSheet.Cells("dt_2_da1_1") : toggleReqCell = targetSheet.Cells("tx_2_da1_2")
            Case "000co_2_da3_1"
                reqCell = targetSheet.Cells("tx_2_da3_1") : toggleReqCell = targetSheet.Cells("tx_2_da3_8")
            Case "000co_2_ma1_1"
                reqCell = targetSheet.Cells("ck_2_ma1_1") : toggleReqCell = targetSheet.Cells("tx_2_ma1_1")
            Case "ck_2_ma1_8" 'SE 관리
                reqCell = targetSheet.Cells("tx_2_ma1_1") : toggleReqCell = targetSheet.Cells("tx_2_ma1_1")
            Case "000co_2_ma2_1"
                reqCell = targetSheet.Cells("ck_2_ma2_1") : toggleReqCell = targetSheet.Cells("tx_2_ma2_2")
            ' 003co_2_ma2_1 maps to exactly the same pair as 000co_2_ma2_1 above, so either tag
            ' yields identical coordinates.
            Case "003co_2_ma2_1"
                reqCell = targetSheet.Cells("ck_2_ma2_1") : toggleReqCell = targetSheet.Cells("tx_2_ma2_2") '20131219 : 순서때문에 이 코드 추가됨.
            Case "ck_2_ma2_5" 'SE 관리
                reqCell = targetSheet.Cells("tx_2_ma2_1") : toggleReqCell = targetSheet.Cells("tx_2_ma2_1")
            Case "ck_2_ma2_6" 'SE 관리
                reqCell = targetSheet.Cells("tx_2_ma2_2") : toggleReqCell = targetSheet.Cells("tx_2_ma2_2")
            ' 000co_2_ma3_1 pairs ck_2_ma3_1 with ck_2_ma3_4. The 004co and 005co tags below give
            ' the pairs that GetUnLockCellByTag assigns to 005co and 004co respectively.
            Case "000co_2_ma3_1"
                reqCell = targetSheet.Cells("ck_2_ma3_1") : toggleReqCell = targetSheet.Cells("ck_2_ma3_4")
            Case "004co_2_ma3_1"
                reqCell = targetSheet.Cells("ck_2_ma3_3") : toggleReqCell = targetSheet.Cells("ck_2_ma3_4")
            Case "005co_2_ma3_1"
                reqCell = targetSheet.Cells("ck_2_ma3_1") : toggleReqCell = targetSheet.Cells("ck_2_ma3_2")

                '' ##################################################################################
                '' 3.1
            Case "000co_3_ga1_ga1"
                ' Swapped relative to GetUnLockCellByTag: 000co_3_ga1_ga1 here returns the ga4/ga5
                ' pair, and 001co_3_ga1_ga1 returns ga1/ga3.
                reqCell = targetSheet.Cells("ck_3_ga1_ga4") : toggleReqCell = targetSheet.Cells("ck_3_ga1_ga5")
            Case "001co_3_ga1_ga1"
                reqCell = targetSheet.Cells("ck_3_ga1_ga1") : toggleReqCell = targetSheet.Cells("ck_3_ga1_ga3")
            Case "002co_3_ga1_na1"
                reqCell = targetSheet.Cells("ck_3_ga1_na1") : toggleReqCell = targetSheet.Cells("ck_3_ga1_na4")
            Case "003co_3_ga1_da1"
                reqCell = targetSheet.Cells("ck_3_ga1_da1") : toggleReqCell = targetSheet.Cells("ck_3_ga1_da3")
            Case "000co_3_ga1_ra1"
                reqCell = targetSheet.Cells("ck_3_ga1_ra1") : toggleReqCell = targetSheet.Cells("ck_3_ga1_ra3")

                '' ##################################################################################
                '' 3.1.2
            Case "ck_3_ga2_ga1"
                reqCell = targetSheet.Cells("tx_3_ga2_ga1") : toggleReqCell = targetSheet.Cells("tx_3_ga2_ga1")
            Case "ck_3_ga2_ga2"
                reqCell = targetSheet.Cells("tx_3_ga2_ga2") : toggleReqCell = targetSheet.Cells("tx_3_ga2_ga2")
            Case "ck_3_ga2_ga3" 'SE임. 이 값을 토글받는건 TagString 이 "ck_3_ga2_ga2" 임.
                reqCell = targetSheet.Cells("ck_3_ga2_ga1") : toggleReqCell = targetSheet.Cells("tx_3_ga2_ga2")
            Case "003co_3_ga2_da1"
                reqCell = targetSheet.Cells("ck_3_ga2_da1") : toggleReqCell = targetSheet.Cells("ck_3_ga2_da2")
            Case "000co_3_ga2_ra1"
                reqCell = targetSheet.Cells("ck_3_ga2_ra2") : toggleReqCell = targetSheet.Cells("ck_3_ga2_ra5")
            Case "004co_3_ga2_ra1"
                reqCell = targetSheet.Cells("ck_3_ga2_ra1") : toggleReqCell = targetSheet.Cells("ck_3_ga2_ra1")

                '' ##################################################################################
                '' 3.2
            Case "000co_3_na1_1"
                ' The na1 tags are swapped relative to the other table: 000co_3_na1_1 returns the
                ' ck_3_na1_1/ck_3_na1_2 pair here, and 001co_3_na1_1 returns the single tx_3_na1_1
                ' cell.
                reqCell = targetSheet.Cells("ck_3_na1_1") : toggleReqCell = targetSheet.Cells("ck_3_na1_2")
            Case "001co_3_na1_1"
                reqCell = targetSheet.Cells("tx_3_na1_1") : toggleReqCell = targetSheet.Cells("tx_3_na1_1")
            Case "000ck_3_na3_1"
                ' Uses the same fixed coordinates as the other table, giving startRow 141,
                ' startCol 14, endRow 144 and endCol 28.
                reqCell = targetSheet.Cells(141, 14) : toggleReqCell = targetSheet.Cells(144, 28)
            Case "000ck_3_na3_2"
                reqCell = targetSheet.Cells("tx_3_na3_2") : toggleReqCell = targetSheet.Cells("tx_3_na3_2")
            Case "000ck_3_na3_3"
                reqCell = targetSheet.Cells("tx_3_na3_3") : toggleReqCell = targetSheet.Cells("tx_3_na3_4")
            Case "ck_3_na4_1"
                reqCell = targetSheet.Cells("ck_3_na4_2") : toggleReqCell = targetSheet.Cells(152, 38) '20131226 : 추가됨.
            Case "ck_3_na4_13"
                reqCell = targetSheet.Cells("tx_3_na4_1") : toggleReqCell = targetSheet.Cells("tx_3_na4_1") '20131227 : 수정
                '' ##################################################################################
                '' 3.3
            Case "000co_3_3_na1"
                ' endRow and endCol are fixed at 158 and 38, whatever cell ck_3_3_na1 resolves to.
                reqCell = targetSheet.Cells("ck_3_3_na1") : toggleReqCell = targetSheet.Cells(158, 38)
            Case "000co_3_3_da1"
                reqCell = targetSheet.Cells("ck_3_3_da1") : toggleReqCell = targetSheet.Cells(161, 38)

                '' ##################################################################################
                '' 4.4
            Case "000co_4_4_1"
                reqCell = targetSheet.Cells("ck_4_4_1") : toggleReqCell = targetSheet.Cells("tx기타")
            Case "ck_4_4_20" 'SE 관리
                reqCell = targetSheet.Cells("tx기타") : toggleReqCell = targetSheet.Cells("tx기타")
        End Select

        If reqCell Is Nothing OrElse toggleReqCell Is Nothing Then
            Return (-1, -1, -1, -1)
        End If

        ' Nothing reorders the two cells. If the second cell lies above or to the left of the
        ' first, endRow or endCol will be smaller than startRow or startCol, because the items
        ' come straight from the cells in the order the Case assigned them.
        Return (reqCell.Row.Index, reqCell.Column.Index, toggleReqCell.Row.Index, toggleReqCell.Column.Index)

    End Function
End Class
