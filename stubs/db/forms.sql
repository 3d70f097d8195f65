-- Forms 0918 (손해보험진단서, two versions) and 0401 (출생증명서), for the main screen's older-template-version job
-- (0918's sBtn이전서식불러오기 loads the newest version <= 20220119) and its birth-notice job (form 0401).
-- 0918 20220119 (the older layout) and 20260101 (the current one) are form 0101 (stubs/db/form0101.sql, made with the
-- template editor) copied here in SQL, its cell map unchanged and its layout with the title and the closing line
-- replaced (the older version's own). 0401 was made with the template editor Frm서식편집 and saved by it to the central
-- form server, like 0101: 0101's layout opened from the list, retitled (and its closing line), and the fields the birth
-- notice reads (Frm제증명.birthInfoSend) placed from the catalog in rows 30-34, merged and framed, with their labels:
-- tx출생아성명, dt출생일, dt출생시간 (a time cell, HH:mm), co출생아성별 (boxes 000 남, 001 여, 002 미상), co다태 (000 쌍태, 001 삼태, 002 그 이상
-- with tx다태수), co출산순위 (000-003: 1-4); tx수진자명 (the mother) is 0101's; in row 35 dt부생년월일 and tx부나이
-- (the father's age, which the screen computes from his birth date). Its catalog rows, layout (code page 949
-- bytes, as text converted to euckr) and cell map follow, as the editor stored them.
-- Then the hospital copy (cs2002) as the distribution makes it, and the rights of ADMINISTRATOR and clerk01
-- (ceruserauth, and authnew as data.sql mirrors them). Loaded by stubs/db/setup.sh after form0101.sql.
USE certification;
SET @t0101 = CAST(CONVERT(_utf8mb4'진    단    서' USING euckr) AS BINARY);
REPLACE INTO certificateform (cf_form, cf_version, cf_formname, cf_class, cf_file, cf_jungji, cf_etc1, cf_etc2, cf_etc3, cf_etc4, cf_etc5)
  SELECT '0918', '20220119', '손해보험진단서', '900',
         REPLACE(REPLACE(cf_file, @t0101, CAST(CONVERT(_utf8mb4'손해보험 진단서 (2022년 서식)' USING euckr) AS BINARY)),
           CAST(CONVERT(_utf8mb4'위와 같이 진단합니다.' USING euckr) AS BINARY), CAST(CONVERT(_utf8mb4'위와 같이 진단함 (2022년 서식)' USING euckr) AS BINARY)),
         cf_jungji, cf_etc1, cf_etc2, cf_etc3, cf_etc4, cf_etc5
  FROM certificateform WHERE cf_form = '0101' AND cf_version = '20260101';
REPLACE INTO certificateform (cf_form, cf_version, cf_formname, cf_class, cf_file, cf_jungji, cf_etc1, cf_etc2, cf_etc3, cf_etc4, cf_etc5)
  SELECT '0918', '20260101', '손해보험진단서', '900',
         REPLACE(cf_file, @t0101, CAST(CONVERT(_utf8mb4'손 해 보 험 진 단 서' USING euckr) AS BINARY)),
         cf_jungji, cf_etc1, cf_etc2, cf_etc3, cf_etc4, cf_etc5
  FROM certificateform WHERE cf_form = '0101' AND cf_version = '20260101';
DELETE FROM certificateformattr WHERE cfa_form = '0918';
INSERT INTO certificateformattr
  SELECT '0918', v.ver, cfa_seq, '손해보험진단서', cfa_attrcode, cfa_index, cfa_attrname, cfa_type, cfa_encoding, cfa_row, cfa_col,
         cfa_size, cfa_maxrows, cfa_caltype, cfa_calculation, cfa_etc1, cfa_etc2, cfa_etc3, cfa_etc4, cfa_etc5
  FROM certificateformattr, (SELECT '20220119' ver UNION SELECT '20260101') v
  WHERE cfa_form = '0101' AND cfa_version = '20260101' AND cfa_attrcode <> 'coilbanadd';  -- not 0101's title boxes, which retitle (1,1) as 진단서
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('co다태','다태 여부','CHECKONLY','','0',0,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('co출산순위','출산 순위','CHECKONLY','','0',0,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('co출생아성별','출생아 성별','CHECKONLY','','0',0,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('dt출생시간','출생시간','DATE/TIME','','0',10,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('dt출생일','출생일','DATE/TIME','','0',20,'yyyy년 MM월 dd일','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('tx다태수','다태수','TEXT','','0',2,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('tx출생아성명','출생아 성명','TEXT','','0',50,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateform` (`cf_form`, `cf_version`, `cf_formname`, `cf_class`, `cf_file`, `cf_jungji`, `cf_etc1`, `cf_etc2`, `cf_etc3`, `cf_etc4`, `cf_etc5`) VALUES ('0401','20260101','출생증명서','400',CONVERT(_utf8mb4'<?xml version="1.0" encoding="utf-8"?>
<FpSpread format="ralrito-fpspread-1" activeSheet="0">
  <Sheet name="Sheet1" protect="0" operationMode="Normal" selectionUnit="Cell" selectionPolicy="MultiRange" zoom="1" frozenRows="0" frozenColumns="0" grayArea="FF808080" activeRow="34" activeColumn="20">
    <CellTypes>
      <CellType id="0" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="20" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="1" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="20" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="2" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="50" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="3" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="20" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="4" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="10" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="5" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="10" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="6" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="50" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="7" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="200" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="8" class="FarPoint.Win.Spread.CellType.DateTimeCellType" DateTimeFormat="UserDefined" UserDefinedFormat="yyyy년 MM월 dd일" NullDisplay="" CalendarSurroundingDaysColor="FF808080" />
      <CellType id="9" class="FarPoint.Win.Spread.CellType.DateTimeCellType" DateTimeFormat="UserDefined" UserDefinedFormat="yyyy년 MM월 dd일" NullDisplay="" CalendarSurroundingDaysColor="FF808080" />
      <CellType id="10" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="2000" Multiline="True" WordWrap="True" ShrinkToFit="False" ScrollBars="Vertical" />
      <CellType id="11" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="2000" Multiline="True" WordWrap="True" ShrinkToFit="False" ScrollBars="Vertical" />
      <CellType id="12" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="255" Multiline="True" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="13" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="2000" Multiline="True" WordWrap="True" ShrinkToFit="False" ScrollBars="Vertical" />
      <CellType id="14" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="200" Multiline="True" WordWrap="True" ShrinkToFit="False" ScrollBars="Vertical" />
      <CellType id="15" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="200" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="16" class="FarPoint.Win.Spread.CellType.DateTimeCellType" DateTimeFormat="UserDefined" UserDefinedFormat="yyyy년 MM월 dd일" NullDisplay="" CalendarSurroundingDaysColor="FF808080" />
      <CellType id="17" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="100" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="18" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="50" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="19" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="200" Multiline="True" WordWrap="True" ShrinkToFit="False" ScrollBars="Vertical" />
      <CellType id="20" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="20" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="21" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="50" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="22" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="20" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="23" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="10" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="24" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="50" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="25" class="FarPoint.Win.Spread.CellType.DateTimeCellType" DateTimeFormat="UserDefined" UserDefinedFormat="yyyy년 MM월 dd일" NullDisplay="" CalendarSurroundingDaysColor="FF808080" />
      <CellType id="26" class="FarPoint.Win.Spread.CellType.DateTimeCellType" DateTimeFormat="UserDefined" UserDefinedFormat="HH:mm" NullDisplay="" CalendarSurroundingDaysColor="FF808080" />
      <CellType id="27" class="FarPoint.Win.Spread.CellType.CheckBoxCellType" Caption="" TextAlign="TextRightPictureLeft" FocusRectangle="Auto">
        <CheckBoxPicture />
      </CellType>
      <CellType id="28" class="FarPoint.Win.Spread.CellType.CheckBoxCellType" Caption="" TextAlign="TextRightPictureLeft" FocusRectangle="Auto">
        <CheckBoxPicture />
      </CellType>
      <CellType id="29" class="FarPoint.Win.Spread.CellType.CheckBoxCellType" Caption="" TextAlign="TextRightPictureLeft" FocusRectangle="Auto">
        <CheckBoxPicture />
      </CellType>
      <CellType id="30" class="FarPoint.Win.Spread.CellType.CheckBoxCellType" Caption="" TextAlign="TextRightPictureLeft" FocusRectangle="Auto">
        <CheckBoxPicture />
      </CellType>
      <CellType id="31" class="FarPoint.Win.Spread.CellType.CheckBoxCellType" Caption="" TextAlign="TextRightPictureLeft" FocusRectangle="Auto">
        <CheckBoxPicture />
      </CellType>
      <CellType id="32" class="FarPoint.Win.Spread.CellType.CheckBoxCellType" Caption="" TextAlign="TextRightPictureLeft" FocusRectangle="Auto">
        <CheckBoxPicture />
      </CellType>
      <CellType id="33" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="2" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="34" class="FarPoint.Win.Spread.CellType.CheckBoxCellType" Caption="" TextAlign="TextRightPictureLeft" FocusRectangle="Auto">
        <CheckBoxPicture />
      </CellType>
      <CellType id="35" class="FarPoint.Win.Spread.CellType.CheckBoxCellType" Caption="" TextAlign="TextRightPictureLeft" FocusRectangle="Auto">
        <CheckBoxPicture />
      </CellType>
      <CellType id="36" class="FarPoint.Win.Spread.CellType.CheckBoxCellType" Caption="" TextAlign="TextRightPictureLeft" FocusRectangle="Auto">
        <CheckBoxPicture />
      </CellType>
      <CellType id="37" class="FarPoint.Win.Spread.CellType.CheckBoxCellType" Caption="" TextAlign="TextRightPictureLeft" FocusRectangle="Auto">
        <CheckBoxPicture />
      </CellType>
      <CellType id="38" class="FarPoint.Win.Spread.CellType.DateTimeCellType" DateTimeFormat="UserDefined" UserDefinedFormat="yyyy년 MM월 dd일" NullDisplay="" CalendarSurroundingDaysColor="FF808080" />
      <CellType id="39" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="3" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
    </CellTypes>
    <HorizontalGridLine type="Flat" color="FFFFFFFF" />
    <VerticalGridLine type="Flat" color="FFFFFFFF" />
    <DefaultStyle font="나눔고딕|9|0|3|0" halign="General" valign="General" locked="0" parent="DataAreaDefault" />
    <PrintInfo Header="" Footer="" Orientation="Auto" ZoomFactor="1" ShowBorder="False" ShowColor="True" ShowGrid="False" ShowColumnHeader="False" ShowRowHeader="False" PrintType="All" PageStart="1" PageEnd="1" Preview="False" Printer="" UseSmartPrint="False" SmartPrintPagesWide="1" SmartPrintPagesTall="1" Centering="None" PrintToPdf="False" PdfFileName="" JobName="">
      <Margin l="0" t="0" r="0" b="0" h="0" f="0" />
    </PrintInfo>
    <Data rows="55" cols="50">
      <DefaultRow i="-1" size="20" />
      <DefaultColumn i="-1" size="60" />
      <Column i="0" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="1" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="2" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="3" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="4" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="5" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="6" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="7" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="8" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="9" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="10" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="11" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="12" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="13" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="14" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="15" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="16" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="17" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="18" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="19" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="20" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="21" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="22" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="23" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="24" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="25" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="26" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="27" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="28" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="29" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="30" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="31" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="32" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="33" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="34" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="35" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="36" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="37" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="38" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="39" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="40" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="41" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="42" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="43" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="44" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="45" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="46" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="47" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="48" size="20" font="DejaVu Sans|9|0|3|1" />
      <Column i="49" size="20" font="DejaVu Sans|9|0|3|1" />
      <Row i="0" size="20" />
      <Row i="1" size="20" />
      <Row i="2" size="20" />
      <Row i="3" size="20" />
      <Row i="4" size="20" />
      <Row i="5" size="20" />
      <Row i="6" size="20" />
      <Row i="7" size="20" />
      <Row i="8" size="20" />
      <Row i="9" size="20" />
      <Row i="10" size="20" />
      <Row i="11" size="20" />
      <Row i="12" size="20" />
      <Row i="13" size="20" />
      <Row i="14" size="20" />
      <Row i="15" size="20" />
      <Row i="16" size="20" />
      <Row i="17" size="20" />
      <Row i="18" size="20" />
      <Row i="19" size="20" />
      <Row i="20" size="20" />
      <Row i="21" size="20" />
      <Row i="22" size="20" />
      <Row i="23" size="20" />
      <Row i="24" size="20" />
      <Row i="25" size="20" />
      <Row i="26" size="20" />
      <Row i="27" size="20" />
      <Row i="28" size="20" />
      <Row i="29" size="20" />
      <Row i="30" size="20" />
      <Row i="31" size="20" />
      <Row i="32" size="20" />
      <Row i="33" size="20" />
      <Row i="34" size="20" />
      <Row i="35" size="20" />
      <Row i="36" size="20" />
      <Row i="37" size="20" />
      <Row i="38" size="20" />
      <Row i="39" size="20" />
      <Row i="40" size="20" />
      <Row i="41" size="20" />
      <Row i="42" size="20" />
      <Row i="43" size="20" />
      <Row i="44" size="20" />
      <Row i="45" size="20" />
      <Row i="46" size="20" />
      <Row i="47" size="20" />
      <Row i="48" size="20" />
      <Row i="49" size="20" />
      <Row i="50" size="20" />
      <Row i="51" size="20" />
      <Row i="52" size="20" />
      <Row i="53" size="20" />
      <Row i="54" size="20" />
      <Cell r="0" c="1" value="출  생  증  명  서" font="DejaVu Sans|20|1|3|1" halign="Center" valign="Center" />
      <Cell r="0" c="2" halign="Center" valign="Center" />
      <Cell r="0" c="3" halign="Center" valign="Center" />
      <Cell r="0" c="4" halign="Center" valign="Center" />
      <Cell r="0" c="5" halign="Center" valign="Center" />
      <Cell r="0" c="6" halign="Center" valign="Center" />
      <Cell r="0" c="7" halign="Center" valign="Center" />
      <Cell r="0" c="8" halign="Center" valign="Center" />
      <Cell r="0" c="9" halign="Center" valign="Center" />
      <Cell r="0" c="10" halign="Center" valign="Center" />
      <Cell r="0" c="11" halign="Center" valign="Center" />
      <Cell r="0" c="12" halign="Center" valign="Center" />
      <Cell r="0" c="13" halign="Center" valign="Center" />
      <Cell r="0" c="14" halign="Center" valign="Center" />
      <Cell r="0" c="15" halign="Center" valign="Center" />
      <Cell r="0" c="16" halign="Center" valign="Center" />
      <Cell r="0" c="17" halign="Center" valign="Center" />
      <Cell r="0" c="18" halign="Center" valign="Center" />
      <Cell r="0" c="19" halign="Center" valign="Center" />
      <Cell r="0" c="20" halign="Center" valign="Center" />
      <Cell r="0" c="21" halign="Center" valign="Center" />
      <Cell r="0" c="22" halign="Center" valign="Center" />
      <Cell r="0" c="23" halign="Center" valign="Center" />
      <Cell r="0" c="24" halign="Center" valign="Center" />
      <Cell r="0" c="25" halign="Center" valign="Center" />
      <Cell r="0" c="26" halign="Center" valign="Center" />
      <Cell r="0" c="27" halign="Center" valign="Center" />
      <Cell r="0" c="28" halign="Center" valign="Center" />
      <Cell r="0" c="29" halign="Center" valign="Center" />
      <Cell r="0" c="30" halign="Center" valign="Center" />
      <Cell r="0" c="31" halign="Center" valign="Center" />
      <Cell r="0" c="32" halign="Center" valign="Center" />
      <Cell r="0" c="33" halign="Center" valign="Center" />
      <Cell r="0" c="34" halign="Center" valign="Center" />
      <Cell r="1" c="1" halign="Center" valign="Center" />
      <Cell r="1" c="2" halign="Center" valign="Center" />
      <Cell r="1" c="3" halign="Center" valign="Center" />
      <Cell r="1" c="4" halign="Center" valign="Center" />
      <Cell r="1" c="5" halign="Center" valign="Center" />
      <Cell r="1" c="6" halign="Center" valign="Center" />
      <Cell r="1" c="7" halign="Center" valign="Center" />
      <Cell r="1" c="8" halign="Center" valign="Center" />
      <Cell r="1" c="9" halign="Center" valign="Center" />
      <Cell r="1" c="10" halign="Center" valign="Center" />
      <Cell r="1" c="11" halign="Center" valign="Center" />
      <Cell r="1" c="12" halign="Center" valign="Center" />
      <Cell r="1" c="13" halign="Center" valign="Center" />
      <Cell r="1" c="14" halign="Center" valign="Center" />
      <Cell r="1" c="15" halign="Center" valign="Center" />
      <Cell r="1" c="16" halign="Center" valign="Center" />
      <Cell r="1" c="17" halign="Center" valign="Center" />
      <Cell r="1" c="18" halign="Center" valign="Center" />
      <Cell r="1" c="19" halign="Center" valign="Center" />
      <Cell r="1" c="20" halign="Center" valign="Center" />
      <Cell r="1" c="21" halign="Center" valign="Center" />
      <Cell r="1" c="22" halign="Center" valign="Center" />
      <Cell r="1" c="23" halign="Center" valign="Center" />
      <Cell r="1" c="24" halign="Center" valign="Center" />
      <Cell r="1" c="25" halign="Center" valign="Center" />
      <Cell r="1" c="26" halign="Center" valign="Center" />
      <Cell r="1" c="27" halign="Center" valign="Center" />
      <Cell r="1" c="28" halign="Center" valign="Center" />
      <Cell r="1" c="29" halign="Center" valign="Center" />
      <Cell r="1" c="30" halign="Center" valign="Center" />
      <Cell r="1" c="31" halign="Center" valign="Center" />
      <Cell r="1" c="32" halign="Center" valign="Center" />
      <Cell r="1" c="33" halign="Center" valign="Center" />
      <Cell r="1" c="34" halign="Center" valign="Center" />
      <Cell r="3" c="1" value="연 번 호" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="5" value="lb연번호" tag="lb연번호" type="0" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="6" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="7" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="11" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="12" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="23" value="차트번호" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="24" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="25" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="26" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="27" value="lb차트번호" tag="lb차트번호" type="1" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="28" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="29" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="30" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="31" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="32" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="33" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="3" c="34" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="1" value="환자의 성명" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="5" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="6" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="7" value="tx수진자명" tag="tx수진자명" type="2" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="11" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="12" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="13" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="14" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="15" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="16" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="17" value="주민등록번호" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="18" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="19" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="20" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="21" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="22" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="23" value="lb주민번호" tag="lb주민번호" type="3" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="24" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="25" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="26" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="27" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="28" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="29" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="30" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="31" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="32" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="33" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="4" c="34" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="1" value="성 별" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="5" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="6" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="7" value="lb성별" tag="lb성별" type="4" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="11" value="나 이" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="12" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="13" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="14" value="tx나이" tag="tx나이" type="5" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="15" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="16" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="17" value="전화번호" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="18" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="19" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="20" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="21" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="22" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="23" value="tx전화번호" tag="tx전화번호" type="6" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="24" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="25" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="26" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="27" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="28" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="29" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="30" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="31" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="32" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="33" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="5" c="34" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="1" value="주 소" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="5" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="6" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="7" value="tx주소" tag="tx주소" type="7" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="11" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="12" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="13" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="14" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="15" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="16" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="17" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="18" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="19" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="20" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="21" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="22" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="23" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="24" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="25" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="26" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="27" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="28" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="29" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="30" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="31" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="32" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="33" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="6" c="34" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="1" value="발 병 일" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="5" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="6" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="7" tag="dt발병일" type="8" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="11" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="12" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="13" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="14" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="15" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="16" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="17" value="진 단 일" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="18" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="19" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="20" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="21" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="22" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="23" tag="dt진단일" type="9" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="24" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="25" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="26" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="27" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="28" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="29" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="30" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="31" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="32" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="33" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="7" c="34" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="8" c="1" value="병 명" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="5" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="6" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="7" value="ta상병명칭" tag="ta상병명칭" type="10" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="11" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="12" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="13" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="14" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="15" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="16" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="17" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="18" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="19" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="20" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="21" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="22" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="23" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="24" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="25" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="26" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="8" c="27" value="질병분류기호" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="8" c="28" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="8" c="29" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="8" c="30" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="8" c="31" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="8" c="32" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="8" c="33" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="8" c="34" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="9" c="1" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="5" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="6" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="7" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="11" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="12" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="13" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="14" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="15" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="16" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="17" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="18" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="19" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="20" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="21" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="22" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="23" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="24" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="25" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="26" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="27" value="ta상병코드" tag="ta상병코드" type="11" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="28" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="29" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="30" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="31" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="32" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="33" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="9" c="34" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="1" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="5" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="6" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="7" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="11" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="12" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="13" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="14" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="15" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="16" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="17" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="18" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="19" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="20" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="21" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="22" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="23" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="24" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="25" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="26" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="27" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="28" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="29" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="30" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="31" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="32" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="33" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="10" c="34" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="11" c="1" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="5" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="6" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="7" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="11" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="12" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="13" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="14" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="15" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="16" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="17" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="18" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="19" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="20" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="21" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="22" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="23" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="24" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="25" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="26" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="27" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="28" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="29" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="30" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="31" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="32" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="33" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="11" c="34" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="12" c="1" value="치료 내용 및&#xA;향후 치료에&#xA;대한 소견" type="12" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="5" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="6" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="7" value="ta치료소견" tag="ta치료소견" type="13" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="11" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="12" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="13" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="14" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="15" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="16" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="17" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="18" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="19" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="20" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="21" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="22" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="23" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="24" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="25" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="26" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="27" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="28" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="29" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="30" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="31" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="32" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="33" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="12" c="34" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="1" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="5" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="6" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="7" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="11" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="12" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="13" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="14" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="15" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="16" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="17" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="18" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="19" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="20" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="21" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="22" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="23" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="24" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="25" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="26" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="27" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="28" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="29" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="30" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="31" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="32" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="33" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="13" c="34" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="1" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="5" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="6" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="7" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="11" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="12" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="13" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="14" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="15" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="16" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="17" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="18" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="19" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="20" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="21" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="22" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="23" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="24" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="25" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="26" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="27" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="28" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="29" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="30" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="31" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="32" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="33" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="14" c="34" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="1" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="5" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="6" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="7" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="11" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="12" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="13" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="14" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="15" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="16" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="17" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="18" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="19" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="20" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="21" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="22" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="23" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="24" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="25" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="26" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="27" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="28" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="29" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="30" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="31" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="32" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="33" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="15" c="34" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="1" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="5" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="6" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="7" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="11" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="12" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="13" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="14" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="15" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="16" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="17" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="18" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="19" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="20" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="21" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="22" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="23" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="24" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="25" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="26" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="27" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="28" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="29" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="30" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="31" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="32" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="33" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="16" c="34" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="1" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="5" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="6" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="7" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="11" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="12" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="13" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="14" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="15" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="16" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="17" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="18" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="19" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="20" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="21" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="22" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="23" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="24" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="25" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="26" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="27" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="28" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="29" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="30" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="31" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="32" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="33" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="17" c="34" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="1" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="5" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="6" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="7" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="11" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="12" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="13" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="14" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="15" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="16" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="17" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="18" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="19" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="20" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="21" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="22" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="23" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="24" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="25" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="26" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="27" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="28" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="29" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="30" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="31" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="32" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="33" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="18" c="34" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="None" color="00FFFFFF" width="0" />
        </Border>
      </Cell>
      <Cell r="19" c="1" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="5" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="6" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="7" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="11" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="12" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="13" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="14" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="15" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="16" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="17" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="18" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="19" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="20" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="21" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="22" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="23" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="24" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="25" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="26" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="27" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="28" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="29" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="30" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="31" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="32" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="33" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="19" c="34" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="None" color="00FFFFFF" width="0" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="1" value="용 도" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="5" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="6" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="7" value="ta용도" tag="ta용도" type="14" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="11" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="12" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="13" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="14" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="15" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="16" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="17" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="18" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="19" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="20" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="21" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="22" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="23" value="비 고" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="24" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="25" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="26" value="tx비고" tag="tx비고" type="15" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="27" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="28" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="29" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="30" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="31" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="32" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="33" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="20" c="34" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="22" c="1" value="위와 같이 출생을 증명합니다." halign="Center" />
      <Cell r="22" c="2" halign="Center" />
      <Cell r="22" c="3" halign="Center" />
      <Cell r="22" c="4" halign="Center" />
      <Cell r="22" c="5" halign="Center" />
      <Cell r="22" c="6" halign="Center" />
      <Cell r="22" c="7" halign="Center" />
      <Cell r="22" c="8" halign="Center" />
      <Cell r="22" c="9" halign="Center" />
      <Cell r="22" c="10" halign="Center" />
      <Cell r="22" c="11" halign="Center" />
      <Cell r="22" c="12" halign="Center" />
      <Cell r="22" c="13" halign="Center" />
      <Cell r="22" c="14" halign="Center" />
      <Cell r="22" c="15" halign="Center" />
      <Cell r="22" c="16" halign="Center" />
      <Cell r="22" c="17" halign="Center" />
      <Cell r="22" c="18" halign="Center" />
      <Cell r="22" c="19" halign="Center" />
      <Cell r="22" c="20" halign="Center" />
      <Cell r="22" c="21" halign="Center" />
      <Cell r="22" c="22" halign="Center" />
      <Cell r="22" c="23" halign="Center" />
      <Cell r="22" c="24" halign="Center" />
      <Cell r="22" c="25" halign="Center" />
      <Cell r="22" c="26" halign="Center" />
      <Cell r="22" c="27" halign="Center" />
      <Cell r="22" c="28" halign="Center" />
      <Cell r="22" c="29" halign="Center" />
      <Cell r="22" c="30" halign="Center" />
      <Cell r="22" c="31" halign="Center" />
      <Cell r="22" c="32" halign="Center" />
      <Cell r="22" c="33" halign="Center" />
      <Cell r="22" c="34" halign="Center" />
      <Cell r="24" c="12" tag="dt발행일" type="16" halign="Center" valign="Center" />
      <Cell r="24" c="13" halign="Center" valign="Center" />
      <Cell r="24" c="14" halign="Center" valign="Center" />
      <Cell r="24" c="15" halign="Center" valign="Center" />
      <Cell r="24" c="16" halign="Center" valign="Center" />
      <Cell r="24" c="17" halign="Center" valign="Center" />
      <Cell r="24" c="18" halign="Center" valign="Center" />
      <Cell r="24" c="19" halign="Center" valign="Center" />
      <Cell r="24" c="20" halign="Center" valign="Center" />
      <Cell r="24" c="21" halign="Center" valign="Center" />
      <Cell r="24" c="22" halign="Center" valign="Center" />
      <Cell r="24" c="23" halign="Center" valign="Center" />
      <Cell r="26" c="1" value="의료기관 명칭" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="5" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="6" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="7" value="lb병원명칭" tag="lb병원명칭" type="17" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="11" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="12" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="13" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="14" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="15" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="16" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="17" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="18" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="19" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="20" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="21" value="전화번호" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="22" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="23" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="24" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="25" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="26" value="lb병원전화번호" tag="lb병원전화번호" type="18" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="27" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="28" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="29" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="30" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="31" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="32" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="33" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="26" c="34" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="1" value="주 소" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="5" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="6" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="7" value="ta병원주소" tag="ta병원주소" type="19" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="11" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="12" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="13" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="14" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="15" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="16" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="17" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="18" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="19" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="20" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="21" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="22" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="23" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="24" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="25" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="26" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="27" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="28" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="29" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="30" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="31" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="32" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="33" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="27" c="34" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="1" value="면허번호" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="2" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="3" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="4" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="5" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="6" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="7" value="tx의사면허번호" tag="tx의사면허번호" type="20" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="8" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="9" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="10" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="11" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="12" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="13" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="14" value="의사 성명" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="15" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="16" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="17" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="18" halign="Center" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="19" value="tx의사성명" tag="tx의사성명" type="21" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="20" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="21" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="22" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="23" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="24" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="25" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="26" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="27" value="txDocSign" tag="txDocSign" type="22" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="28" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="29" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="30" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="31" value="tx병원직인" tag="tx병원직인" type="23" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="32" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="33" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="28" c="34" valign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="1" value="출생아 성명" halign="Center">
        <Border>
          <Left style="DoubleLine" color="FF000000" width="1" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="2" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="3" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="4" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="5" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="6" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="DoubleLine" color="FF000000" width="1" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="7" value="tx출생아성명" tag="tx출생아성명" type="24">
        <Border>
          <Left style="DoubleLine" color="FF000000" width="1" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="8">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="9">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="10">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="11">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="12">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="13">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="14">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="15">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="16">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="17">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="18">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="19">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="20">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="21">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="22">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="23">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="24">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="25">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="26">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="27">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="28">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="29">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="30">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="31">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="32">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="33">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="34">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="DoubleLine" color="FF000000" width="1" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="1" value="출 생 일" halign="Center">
        <Border>
          <Left style="DoubleLine" color="FF000000" width="1" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="2" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="3" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="4" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="5" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="6" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="DoubleLine" color="FF000000" width="1" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="7" tag="dt출생일" type="25">
        <Border>
          <Left style="DoubleLine" color="FF000000" width="1" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="8">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="9">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="10">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="11">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="12">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="13">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="14">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="15">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="16">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="DoubleLine" color="FF000000" width="1" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="17" value="출생시간" halign="Center">
        <Border>
          <Left style="DoubleLine" color="FF000000" width="1" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="18" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="19" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="20" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="21" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="22" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="DoubleLine" color="FF000000" width="1" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="23" value="dt출생시간" tag="dt출생시간" type="26">
        <Border>
          <Left style="DoubleLine" color="FF000000" width="1" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="24">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="25">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="26">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="27">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="28">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="29">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="30">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="31">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="32">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="33">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="34">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="DoubleLine" color="FF000000" width="1" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="1" value="성 별" halign="Center">
        <Border>
          <Left style="DoubleLine" color="FF000000" width="1" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="2" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="3" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="4" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="5" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="6" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="DoubleLine" color="FF000000" width="1" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="7" tag="000co출생아성별" type="27">
        <Border>
          <Left style="DoubleLine" color="FF000000" width="1" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="8" value="남">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="9">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="10">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="11" tag="001co출생아성별" type="28">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="12" value="여">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="13">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="14">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="15" tag="002co출생아성별" type="29">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="16" value="미상">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="17">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="18">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="19">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="20">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="21">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="22">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="23">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="24">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="25">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="26">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="27">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="28">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="29">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="30">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="31">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="32">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="33">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="34">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="DoubleLine" color="FF000000" width="1" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="1" value="다 태" halign="Center">
        <Border>
          <Left style="DoubleLine" color="FF000000" width="1" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="2" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="3" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="4" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="5" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="6" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="DoubleLine" color="FF000000" width="1" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="7" tag="000co다태" type="30">
        <Border>
          <Left style="DoubleLine" color="FF000000" width="1" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="8" value="쌍태">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="9">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="10">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="11" tag="001co다태" type="31">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="12" value="삼태">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="13">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="14">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="15" tag="002co다태" type="32">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="16" value="그 이상">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="17">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="18">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="19" value="tx다태수" tag="tx다태수" type="33">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="20" value="태">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="21">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="22">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="23">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="24">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="25">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="26">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="27">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="28">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="29">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="30">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="31">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="32">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="33">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="34">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="DoubleLine" color="FF000000" width="1" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="1" value="출산순위" halign="Center">
        <Border>
          <Left style="DoubleLine" color="FF000000" width="1" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="2" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="3" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="4" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="5" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="6" halign="Center">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="DoubleLine" color="FF000000" width="1" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="7" tag="000co출산순위" type="34">
        <Border>
          <Left style="DoubleLine" color="FF000000" width="1" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="8" value="1">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="9">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="10">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="11" tag="001co출산순위" type="35">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="12" value="2">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="13">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="14">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="15" tag="002co출산순위" type="36">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="16" value="3">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="17">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="18">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="19" tag="003co출산순위" type="37">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="20" value="4">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="21">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="22">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="23">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="24">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="25">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="26">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="27">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="28">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="29">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="30">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="31">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="32">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="33">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="None" color="00FFFFFF" width="0" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="34">
        <Border>
          <Left style="None" color="00FFFFFF" width="0" />
          <Top style="DoubleLine" color="FF000000" width="1" />
          <Right style="DoubleLine" color="FF000000" width="1" />
          <Bottom style="DoubleLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="35" c="1" value="부 생년월일" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="35" c="7" tag="dt부생년월일" type="38" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="35" c="17" value="부 나이" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="35" c="23" value="tx부나이" tag="tx부나이" type="39" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="54" c="49" value="" />
      <Span r="0" c="1" rc="2" cc="34" />
      <Span r="3" c="1" rc="1" cc="4" />
      <Span r="3" c="5" rc="1" cc="8" />
      <Span r="3" c="23" rc="1" cc="4" />
      <Span r="3" c="27" rc="1" cc="8" />
      <Span r="4" c="1" rc="1" cc="6" />
      <Span r="4" c="7" rc="1" cc="10" />
      <Span r="4" c="17" rc="1" cc="6" />
      <Span r="4" c="23" rc="1" cc="12" />
      <Span r="5" c="1" rc="1" cc="6" />
      <Span r="5" c="7" rc="1" cc="4" />
      <Span r="5" c="11" rc="1" cc="3" />
      <Span r="5" c="14" rc="1" cc="3" />
      <Span r="5" c="17" rc="1" cc="6" />
      <Span r="5" c="23" rc="1" cc="12" />
      <Span r="6" c="1" rc="1" cc="6" />
      <Span r="6" c="7" rc="1" cc="28" />
      <Span r="7" c="1" rc="1" cc="6" />
      <Span r="7" c="7" rc="1" cc="10" />
      <Span r="7" c="17" rc="1" cc="6" />
      <Span r="7" c="23" rc="1" cc="12" />
      <Span r="8" c="1" rc="4" cc="6" />
      <Span r="8" c="7" rc="4" cc="20" />
      <Span r="8" c="27" rc="1" cc="8" />
      <Span r="9" c="27" rc="3" cc="8" />
      <Span r="12" c="1" rc="8" cc="6" />
      <Span r="12" c="7" rc="8" cc="28" />
      <Span r="20" c="1" rc="1" cc="6" />
      <Span r="20" c="7" rc="1" cc="16" />
      <Span r="20" c="23" rc="1" cc="3" />
      <Span r="20" c="26" rc="1" cc="9" />
      <Span r="22" c="1" rc="1" cc="34" />
      <Span r="24" c="12" rc="1" cc="12" />
      <Span r="26" c="1" rc="1" cc="6" />
      <Span r="26" c="7" rc="1" cc="14" />
      <Span r="26" c="21" rc="1" cc="5" />
      <Span r="26" c="26" rc="1" cc="9" />
      <Span r="27" c="1" rc="1" cc="6" />
      <Span r="27" c="7" rc="1" cc="28" />
      <Span r="28" c="1" rc="1" cc="6" />
      <Span r="28" c="7" rc="1" cc="7" />
      <Span r="28" c="14" rc="1" cc="5" />
      <Span r="28" c="19" rc="1" cc="8" />
      <Span r="28" c="27" rc="1" cc="4" />
      <Span r="28" c="31" rc="1" cc="4" />
      <Span r="30" c="1" rc="1" cc="6" />
      <Span r="30" c="7" rc="1" cc="28" />
      <Span r="31" c="1" rc="1" cc="6" />
      <Span r="31" c="7" rc="1" cc="10" />
      <Span r="31" c="17" rc="1" cc="6" />
      <Span r="31" c="23" rc="1" cc="12" />
      <Span r="32" c="1" rc="1" cc="6" />
      <Span r="32" c="8" rc="1" cc="3" />
      <Span r="32" c="12" rc="1" cc="3" />
      <Span r="32" c="16" rc="1" cc="3" />
      <Span r="33" c="1" rc="1" cc="6" />
      <Span r="33" c="8" rc="1" cc="3" />
      <Span r="33" c="12" rc="1" cc="3" />
      <Span r="33" c="16" rc="1" cc="3" />
      <Span r="33" c="20" rc="1" cc="3" />
      <Span r="34" c="1" rc="1" cc="6" />
      <Span r="34" c="8" rc="1" cc="3" />
      <Span r="34" c="12" rc="1" cc="3" />
      <Span r="34" c="16" rc="1" cc="3" />
      <Span r="34" c="20" rc="1" cc="3" />
      <Span r="35" c="1" rc="1" cc="6" />
      <Span r="35" c="7" rc="1" cc="10" />
      <Span r="35" c="17" rc="1" cc="6" />
      <Span r="35" c="23" rc="1" cc="12" />
    </Data>
    <ColumnHeader rows="1" cols="50" visible="0" autoText="Numbers">
      <DefaultRow i="-1" size="20" />
      <DefaultColumn i="-1" size="60" />
      <Style halign="General" valign="General" locked="0" parent="ColumnHeaderEnhanced" />
    </ColumnHeader>
    <RowHeader rows="0" cols="1" visible="0" autoText="Numbers">
      <DefaultRow i="-1" size="20" />
      <DefaultColumn i="-1" size="35" resizable="0" />
      <Column i="0" size="24" />
      <Style halign="General" valign="General" locked="0" parent="RowHeaderEnhanced" />
    </RowHeader>
    <Shapes />
  </Sheet>
</FpSpread>' USING euckr),'99991231','0','','','','');
DELETE FROM certificateformattr WHERE cfa_form = '0401';
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',1,'출생증명서','lb연번호','','연번호','LABEL','',3,5,20,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',2,'출생증명서','lb차트번호','','차트번호','TEXT','',3,27,20,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',3,'출생증명서','tx수진자명','','환자 성명','TEXT','',4,7,50,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',4,'출생증명서','lb주민번호','','주민등록번호','TEXT','',4,23,20,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',5,'출생증명서','lb성별','','성별','TEXT','',5,7,10,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',6,'출생증명서','tx나이','','나이','TEXT','',5,14,10,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',7,'출생증명서','tx전화번호','','전화번호','TEXT','',5,23,50,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',8,'출생증명서','tx주소','','주소','TEXT','',6,7,200,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',9,'출생증명서','dt발병일','','발병일','DATE/TIME','',7,7,20,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',10,'출생증명서','dt진단일','','진단일','DATE/TIME','',7,23,20,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',11,'출생증명서','ta상병명칭','','병명','TEXTAREA','',8,7,2000,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',12,'출생증명서','ta상병코드','','질병분류기호','TEXTAREA','',9,27,2000,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',13,'출생증명서','ta치료소견','','치료내용 및 향후 치료에 대한 소견','TEXTAREA','',12,7,2000,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',14,'출생증명서','ta용도','','용도','TEXTAREA','',20,7,200,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',15,'출생증명서','tx비고','','비고','TEXT','',20,26,200,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',16,'출생증명서','dt발행일','','발행일','DATE/TIME','',24,12,20,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',17,'출생증명서','lb병원명칭','','의료기관 명칭','TEXT','',26,7,100,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',18,'출생증명서','lb병원전화번호','','의료기관 전화번호','TEXT','',26,26,50,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',19,'출생증명서','ta병원주소','','의료기관 주소','TEXTAREA','',27,7,200,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',20,'출생증명서','tx의사면허번호','','면허번호','TEXT','',28,7,20,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',21,'출생증명서','tx의사성명','','의사 성명','TEXT','',28,19,50,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',22,'출생증명서','txDocSign','','의사 서명','TEXT','',28,27,20,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',23,'출생증명서','tx병원직인','','병원 직인','TEXT','',28,31,10,0,'','','655,548,50,50','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',24,'출생증명서','tx출생아성명','','출생아 성명','TEXT','',30,7,50,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',25,'출생증명서','dt출생일','','출생일','DATE/TIME','',31,7,20,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',26,'출생증명서','dt출생시간','','출생시간','DATE/TIME','',31,23,10,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',27,'출생증명서','co출생아성별','000','출생아 성별','CHECKONLY','',32,7,0,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',28,'출생증명서','co출생아성별','001','출생아 성별','CHECKONLY','',32,11,0,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',29,'출생증명서','co출생아성별','002','출생아 성별','CHECKONLY','',32,15,0,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',30,'출생증명서','co다태','000','다태 여부','CHECKONLY','',33,7,0,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',31,'출생증명서','co다태','001','다태 여부','CHECKONLY','',33,11,0,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',32,'출생증명서','co다태','002','다태 여부','CHECKONLY','',33,15,0,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',33,'출생증명서','tx다태수','','다태수','TEXT','',33,19,2,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',34,'출생증명서','co출산순위','000','출산 순위','CHECKONLY','',34,7,0,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',35,'출생증명서','co출산순위','001','출산 순위','CHECKONLY','',34,11,0,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',36,'출생증명서','co출산순위','002','출산 순위','CHECKONLY','',34,15,0,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0401','20260101',37,'출생증명서','co출산순위','003','출산 순위','CHECKONLY','',34,19,0,0,'','','','','','','');

REPLACE INTO certificateattr (ca_attrcode, ca_attrname, ca_type, ca_encoding, ca_base, ca_length, ca_basetext, ca_button, ca_multiline, ca_negdigit, ca_textinput, ca_width, ca_height, ca_etc1, ca_etc2, ca_etc3, ca_etc4, ca_etc5) VALUES
 ('dt부생년월일','부 생년월일','DATE/TIME','','0',20,'yyyy년 MM월 dd일','','0',0,'',0,0,'','','','',''),
 ('tx부나이','부 나이','TEXT','','0',3,'','','0',0,'',0,0,'','','','','');
REPLACE INTO certificateformattr (cfa_form, cfa_version, cfa_seq, cfa_formname, cfa_attrcode, cfa_index, cfa_attrname, cfa_type, cfa_encoding, cfa_row, cfa_col, cfa_size, cfa_maxrows, cfa_caltype, cfa_calculation, cfa_etc1, cfa_etc2, cfa_etc3, cfa_etc4, cfa_etc5) VALUES
 ('0401','20260101',38,'출생증명서','dt부생년월일','','부 생년월일','DATE/TIME','',35,7,20,0,'','','','','','',''),
 ('0401','20260101',39,'출생증명서','tx부나이','','부 나이','TEXT','',35,23,3,0,'','','','','','','');
USE cs2002;
REPLACE INTO certificateform (cf_form, cf_version, cf_formname, cf_class, cf_file, cf_jungji, cf_etc1, cf_etc2, cf_etc3, cf_etc4, cf_etc5)
  SELECT cf_form, cf_version, cf_formname, cf_class, cf_file, cf_jungji, '', '', '', '', ''
  FROM certification.certificateform WHERE cf_form IN ('0918', '0401');
DELETE FROM certificateformattr WHERE cfa_form IN ('0918', '0401');
INSERT INTO certificateformattr SELECT * FROM certification.certificateformattr WHERE cfa_form IN ('0918', '0401');
REPLACE INTO certificateattr SELECT * FROM certification.certificateattr WHERE ca_attrcode IN (SELECT cfa_attrcode FROM certification.certificateformattr WHERE cfa_form = '0401');
REPLACE INTO ceruserauth (cua_form, cua_formname, cua_id, cua_seq, cua_auth, cua_read, cua_insert, cua_delete, cua_print,
  cua_certyn, cua_dc, cua_inuser, cua_indate) VALUES
 ('0918', '손해보험진단서', 'ADMINISTRATOR', 5, '1', '1', '1', '1', '1', '0', '0', 'ADMINISTRATOR', '20261201090000'),
 ('0401', '출생증명서', 'ADMINISTRATOR', 6, '1', '1', '1', '1', '1', '0', '0', 'ADMINISTRATOR', '20261201090000'),
 ('0401', '출생증명서', 'clerk01', 3, '0', '1', '1', '0', '1', '0', '0', 'ADMINISTRATOR', '20261201090000');
REPLACE INTO authnew (auth_index, auth_user, auth_procode, auth_promyung, auth_gubun, auth_proseq, auth_auth,
  auth_select, auth_insert, auth_update, auth_delete, auth_print, auth_inuser)
 SELECT '1', cua_id, cua_form, cua_formname, 'C', cua_seq, '1', cua_read, cua_insert, cua_insert, cua_delete, cua_print, cua_inuser
 FROM ceruserauth WHERE cua_form IN ('0918', '0401');

-- Forms for the main screen's jobs that act on given form codes or fields: 0301 입퇴원확인서 (입원과거력,
-- 진단서조회; 수술코드 tx수술코드/tx수술명칭, 판독기록 ta의사소견), 0302 통원확인서 (통원내역: dt통원시작일, dt통원종료일,
-- tx통원일수 with 0101's ta치료소견), 0504 교통사고환자 진료의뢰서 (look-up cells tt의료기관1 -> tx의료기관, tt진료기간 ->
-- dt진료기간/dt진료기간1/tx진료기간), 0956 소견서 (전문의: the label 전문의 and tx전문의성명, tx전문과목, tx전문의번호,
-- txSpeDocSign) and 0105 사망진단서 (its title, in row 1 as 0101's, switched by the 사망 check box). Each is 0101's
-- layout and cell map copied here in SQL as 0918 is, retitled, with its closing line, and with its fields put in below
-- the doctor's row:
-- one row of tmp_field a field: its catalog row, a framed label cell (the catalog name unless given) and the field cell
-- with its own cell type (a look-up cell, catalog type TITLE, is an EmptyCellType showing its name), merged over the
-- columns given. Then the hospital copy and ADMINISTRATOR's rights, as for 0918 and 0401 above.
USE certification;
CREATE TEMPORARY TABLE tmp_form (f VARCHAR(4), n VARCHAR(50), k VARCHAR(3), t VARCHAR(50), e VARCHAR(50), q INT);
INSERT INTO tmp_form VALUES
 ('0301', '입퇴원확인서', '300', '입 퇴 원 확 인 서', '위와 같이 입원하였음을 확인합니다.', 7),
 ('0302', '통원확인서', '300', '통 원 확 인 서', '위와 같이 통원하였음을 확인합니다.', 8),
 ('0504', '교통사고환자 진료의뢰서', '500', '교통사고환자 진료의뢰서', '위와 같이 진료를 의뢰합니다.', 9),
 ('0956', '소견서', '900', '소    견    서', '위와 같이 소견합니다.', 10),
 ('0105', '사망진단서', '100', '사망진단서', '위와 같이 진단합니다.', 0);
-- form, seq, code, name, type, length, row, label column/width/text, field column/width, rows
CREATE TEMPORARY TABLE tmp_field (f VARCHAR(4), s INT, a VARCHAR(50), n VARCHAR(50), ty VARCHAR(20), len INT, r INT,
  lc INT, lw INT, lab VARCHAR(50), fc INT, fw INT, rc INT);
INSERT INTO tmp_field VALUES
 ('0301', 101, 'dt입원일', '입원일', 'DATE/TIME', 20, 30, 1, 6, '입 원 일', 7, 10, 1),
 ('0301', 102, 'dt퇴원일', '퇴원일', 'DATE/TIME', 20, 30, 17, 6, '퇴 원 일', 23, 12, 1),
 ('0301', 103, 'tx수술코드', '수술코드', 'TEXT', 20, 31, 1, 6, NULL, 7, 10, 1),
 ('0301', 104, 'tx수술명칭', '수술명칭', 'TEXT', 100, 31, 17, 6, NULL, 23, 12, 1),
 ('0301', 105, 'ta의사소견', '의사 소견', 'TEXTAREA', 2000, 32, 1, 6, NULL, 7, 28, 3),
 ('0302', 101, 'dt통원시작일', '통원 시작일', 'DATE/TIME', 20, 30, 1, 6, NULL, 7, 10, 1),
 ('0302', 102, 'dt통원종료일', '통원 종료일', 'DATE/TIME', 20, 30, 17, 6, NULL, 23, 12, 1),
 ('0302', 103, 'tx통원일수', '통원 일수', 'TEXT', 10, 31, 1, 6, NULL, 7, 10, 1),
 ('0504', 101, 'tx의료기관', '의료기관', 'TEXT', 100, 30, 1, 6, NULL, 7, 22, 1),
 ('0504', 102, 'tt의료기관1', '의료기관 검색', 'TITLE', 0, 30, 0, 0, NULL, 29, 6, 1),
 ('0504', 103, 'dt진료기간', '진료기간', 'DATE/TIME', 20, 31, 1, 6, NULL, 7, 8, 1),
 ('0504', 104, 'dt진료기간1', '진료기간 끝', 'DATE/TIME', 20, 31, 15, 1, '~', 16, 8, 1),
 ('0504', 105, 'tx진료기간', '진료일수', 'TEXT', 10, 31, 26, 3, '일간', 24, 2, 1),
 ('0504', 106, 'tt진료기간', '입원내역 검색', 'TITLE', 0, 31, 0, 0, NULL, 29, 6, 1),
 ('0956', 101, 'tx전문의성명', '전문의 성명', 'TEXT', 50, 30, 1, 6, '전 문 의', 7, 10, 1),
 ('0956', 102, 'txSpeDocSign', '전문의 서명', 'TEXT', 20, 30, 17, 6, '서    명', 23, 12, 1),
 ('0956', 103, 'tx전문과목', '전문과목', 'TEXT', 50, 31, 1, 6, NULL, 7, 10, 1),
 ('0956', 104, 'tx전문의번호', '전문의번호', 'TEXT', 20, 31, 17, 6, NULL, 23, 12, 1);
REPLACE INTO certificateattr (ca_attrcode, ca_attrname, ca_type, ca_base, ca_length, ca_basetext, ca_multiline)
  SELECT a, n, ty, '0', len, IF(ty = 'DATE/TIME', 'yyyy년 MM월 dd일', ''), IF(ty = 'TEXTAREA', '1', '0') FROM tmp_field;
SET @frame = '<Border><Left style="ThinLine" color="FF000000" width="1" /><Top style="ThinLine" color="FF000000" width="1" /><Right style="ThinLine" color="FF000000" width="1" /><Bottom style="ThinLine" color="FF000000" width="1" /></Border></Cell>';
SET @last = '<Cell r="54" c="49" value="" />', @types = '</CellTypes>';
SET @x = (SELECT CONVERT(CONVERT(cf_file USING euckr) USING utf8mb4) FROM certificateform WHERE cf_form = '0101' AND cf_version = '20260101');
-- 0101's own rows below the doctor's (from row 30: its title boxes, combos, treatment period) are left out, cells and spans.
SET @x = CONCAT(SUBSTRING_INDEX(@x, '<Cell r="30" c="1" ', 1), @last, SUBSTRING_INDEX(SUBSTRING_INDEX(@x, '<Span r="30" ', 1), @last, -1),
                '</Data>', SUBSTRING_INDEX(@x, '</Data>', -1));
REPLACE INTO certificateform (cf_form, cf_version, cf_formname, cf_class, cf_file, cf_jungji, cf_etc1, cf_etc2, cf_etc3, cf_etc4, cf_etc5)
  SELECT f, '20260101', n, k, CAST(CONVERT(REPLACE(REPLACE(REPLACE(REPLACE(@x, '진    단    서', t), '위와 같이 진단합니다.', e),
           @last, CONCAT((SELECT IFNULL(GROUP_CONCAT(
             IF(lw = 0, '', CONCAT('<Cell r="', r, '" c="', lc, '" value="', IFNULL(lab, n), '" halign="Center" valign="Center">', @frame,
                                   '<Span r="', r, '" c="', lc, '" rc="', rc, '" cc="', lw, '" />')),
             '<Cell r="', r, '" c="', fc, '"', IF(ty = 'TITLE', CONCAT(' value="', n, '" halign="Center"'), ''), ' tag="', a, '" type="', 100 + s,
             '" valign="Center">', @frame, '<Span r="', r, '" c="', fc, '" rc="', rc, '" cc="', fw, '" />' SEPARATOR ''), '')
             FROM tmp_field WHERE tmp_field.f = tmp_form.f), @last)),
           @types, CONCAT((SELECT IFNULL(GROUP_CONCAT('<CellType id="', 100 + s, '" class="FarPoint.Win.Spread.CellType.',
             CASE ty WHEN 'TITLE' THEN 'EmptyCellType"' WHEN 'DATE/TIME' THEN 'DateTimeCellType" DateTimeFormat="UserDefined" UserDefinedFormat="yyyy년 MM월 dd일"'
             ELSE CONCAT('TextCellType" MaxLength="', len, '"', IF(ty = 'TEXTAREA', ' Multiline="True" WordWrap="True"', '')) END, ' />' SEPARATOR ''), '')
             FROM tmp_field WHERE tmp_field.f = tmp_form.f), @types)) USING euckr) AS BINARY),
         cf_jungji, cf_etc1, cf_etc2, cf_etc3, cf_etc4, cf_etc5
  FROM certificateform, tmp_form WHERE cf_form = '0101' AND cf_version = '20260101';
DELETE FROM certificateformattr WHERE cfa_form IN (SELECT f FROM tmp_form);
INSERT INTO certificateformattr
  SELECT f, '20260101', cfa_seq, n, cfa_attrcode, cfa_index, cfa_attrname, cfa_type, cfa_encoding, cfa_row, cfa_col,
         cfa_size, cfa_maxrows, cfa_caltype, cfa_calculation, cfa_etc1, cfa_etc2, cfa_etc3, cfa_etc4, cfa_etc5
  FROM certificateformattr, tmp_form WHERE cfa_form = '0101' AND cfa_version = '20260101' AND cfa_row < 30;
INSERT INTO certificateformattr (cfa_form, cfa_version, cfa_seq, cfa_formname, cfa_attrcode, cfa_attrname, cfa_type, cfa_row, cfa_col, cfa_size)
  SELECT f, '20260101', s, (SELECT n FROM tmp_form WHERE tmp_form.f = tmp_field.f), a, n, ty, r, fc, len FROM tmp_field;

USE cs2002;
REPLACE INTO certificateform (cf_form, cf_version, cf_formname, cf_class, cf_file, cf_jungji, cf_etc1, cf_etc2, cf_etc3, cf_etc4, cf_etc5)
  SELECT cf_form, cf_version, cf_formname, cf_class, cf_file, cf_jungji, '', '', '', '', ''
  FROM certification.certificateform WHERE cf_form IN (SELECT f FROM certification.tmp_form);
DELETE FROM certificateformattr WHERE cfa_form IN (SELECT f FROM certification.tmp_form);
INSERT INTO certificateformattr SELECT * FROM certification.certificateformattr WHERE cfa_form IN (SELECT f FROM certification.tmp_form);
REPLACE INTO certificateattr SELECT * FROM certification.certificateattr WHERE ca_attrcode IN (SELECT a FROM certification.tmp_field);
REPLACE INTO ceruserauth (cua_form, cua_formname, cua_id, cua_seq, cua_auth, cua_read, cua_insert, cua_delete, cua_print,
  cua_certyn, cua_dc, cua_inuser, cua_indate)
  SELECT f, n, 'ADMINISTRATOR', q, '1', '1', '1', '1', '1', '0', '0', 'ADMINISTRATOR', '20261201090000' FROM certification.tmp_form WHERE q > 0;
REPLACE INTO authnew (auth_index, auth_user, auth_procode, auth_promyung, auth_gubun, auth_proseq, auth_auth,
  auth_select, auth_insert, auth_update, auth_delete, auth_print, auth_inuser)
 SELECT '1', cua_id, cua_form, cua_formname, 'C', cua_seq, '1', cua_read, cua_insert, cua_insert, cua_delete, cua_print, cua_inuser
 FROM ceruserauth WHERE cua_form IN (SELECT f FROM certification.tmp_form);
