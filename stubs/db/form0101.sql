-- Form 0101 (진단서), made with the program's template editor Frm서식편집 and saved by it to the central form server:
-- its catalog attributes (certificateattr), the layout (certificateform.cf_file: the editor's SpreadSerializer.SaveXml
-- output as code page 949 bytes, written here as text converted to euckr, which gives the same bytes) and the cell map
-- (certificateformattr), version 20260101. The title is at (1,1), where the 추가진단서/진단서 boxes (coilbanadd, row 30,
-- which printing hides) write it; the address row holds tx우편번호, tx주소AREA and the look-up cell tt주소검색 (its
-- catalog row names the two); rows 31-34 hold tx유형, tx피보주민번호, the combos cb용도, cb보험회사명, cb의뢰진료과목, cb향후치료 (its items in
-- certificateattrsitem) and the treatment period co치료기간, dt치료기간, tx치료기간, each with its label. 0103 (상해진단서,
-- whose rule computes that period) is 0101 retitled, with its cell map. Then the hospital copies the main screen reads
-- (cs2002), as the program's distribution (cls제증명.FormDownLoad/FormAttrDownLoad/AttrDownLoad/AttrItemDownLoad)
-- makes them: the same layouts with cf_etc1..5 empty, the cell maps, the catalog rows and the items. ta치료소견 and tx비고
-- are base attributes (ca_base 1): a hospital's default on them (기본값저장) outlives a download. Loaded by stubs/db/setup.sh.
USE certification;
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('dt발병일','발병일','DATE/TIME','','0',20,'yyyy년 MM월 dd일','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('dt발행일','발행일','DATE/TIME','','0',20,'yyyy년 MM월 dd일','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('dt진단일','진단일','DATE/TIME','','0',20,'yyyy년 MM월 dd일','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('lb병원명칭','의료기관 명칭','TEXT','','0',100,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('lb병원전화번호','의료기관 전화번호','TEXT','','0',50,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('lb성별','성별','TEXT','','0',10,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('lb연번호','연번호','LABEL','','0',20,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('lb주민번호','주민등록번호','TEXT','','0',20,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('lb차트번호','차트번호','TEXT','','0',20,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('ta병원주소','의료기관 주소','TEXTAREA','','0',200,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('ta상병명칭','병명','TEXTAREA','','0',2000,'','','1',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('ta상병코드','질병분류기호','TEXTAREA','','0',2000,'','','1',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('ta용도','용도','TEXTAREA','','0',200,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('ta치료소견','치료내용 및 향후 치료에 대한 소견','TEXTAREA','','1',2000,'','','1',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('txDocSign','의사 서명','TEXT','','0',20,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('tx나이','나이','TEXT','','0',10,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('tx병원직인','병원 직인','TEXT','','0',10,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('tx비고','비고','TEXT','','1',200,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('tx수진자명','환자 성명','TEXT','','0',50,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('tx의사면허번호','면허번호','TEXT','','0',20,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('tx의사성명','의사 성명','TEXT','','0',50,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('tx전화번호','전화번호','TEXT','','0',50,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateattr` (`ca_attrcode`, `ca_attrname`, `ca_type`, `ca_encoding`, `ca_base`, `ca_length`, `ca_basetext`, `ca_button`, `ca_multiline`, `ca_negdigit`, `ca_textinput`, `ca_width`, `ca_height`, `ca_etc1`, `ca_etc2`, `ca_etc3`, `ca_etc4`, `ca_etc5`) VALUES ('tx주소','주소','TEXT','','0',200,'','','0',0,'',0,0,'','','','','');
REPLACE INTO `certificateform` (`cf_form`, `cf_version`, `cf_formname`, `cf_class`, `cf_file`, `cf_jungji`, `cf_etc1`, `cf_etc2`, `cf_etc3`, `cf_etc4`, `cf_etc5`) VALUES ('0101','20260101','진단서','100',CONVERT(_utf8mb4'<?xml version="1.0" encoding="utf-8"?>
<FpSpread format="ralrito-fpspread-1" activeSheet="0">
  <Sheet name="Sheet1" protect="0" operationMode="Normal" selectionUnit="Cell" selectionPolicy="MultiRange" zoom="1" frozenRows="0" frozenColumns="0" grayArea="FF808080" activeRow="0" activeColumn="0">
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
      <CellType id="24" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="10" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="25" class="FarPoint.Win.Spread.CellType.EmptyCellType" />
      <CellType id="26" class="FarPoint.Win.Spread.CellType.CheckBoxCellType" Caption="" TextAlign="TextRightPictureLeft" FocusRectangle="Auto">
        <CheckBoxPicture />
      </CellType>
      <CellType id="27" class="FarPoint.Win.Spread.CellType.CheckBoxCellType" Caption="" TextAlign="TextRightPictureLeft" FocusRectangle="Auto">
        <CheckBoxPicture />
      </CellType>
      <CellType id="28" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="20" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="29" class="FarPoint.Win.Spread.CellType.ComboBoxCellType" Editable="False">
        <Items />
      </CellType>
      <CellType id="30" class="FarPoint.Win.Spread.CellType.ComboBoxCellType" Editable="False">
        <Items />
      </CellType>
      <CellType id="31" class="FarPoint.Win.Spread.CellType.ComboBoxCellType" Editable="False">
        <Items />
      </CellType>
      <CellType id="32" class="FarPoint.Win.Spread.CellType.ComboBoxCellType" Editable="False">
        <Items />
      </CellType>
      <CellType id="33" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="10" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
      <CellType id="34" class="FarPoint.Win.Spread.CellType.CheckBoxCellType" Caption="" TextAlign="TextRightPictureLeft" FocusRectangle="Auto">
        <CheckBoxPicture />
      </CellType>
      <CellType id="35" class="FarPoint.Win.Spread.CellType.CheckBoxCellType" Caption="" TextAlign="TextRightPictureLeft" FocusRectangle="Auto">
        <CheckBoxPicture />
      </CellType>
      <CellType id="36" class="FarPoint.Win.Spread.CellType.DateTimeCellType" DateTimeFormat="UserDefined" UserDefinedFormat="yyyy년 MM월 dd일" NullDisplay="" CalendarSurroundingDaysColor="FF808080" />
      <CellType id="37" class="FarPoint.Win.Spread.CellType.TextCellType" MaxLength="3" Multiline="False" WordWrap="False" ShrinkToFit="False" ScrollBars="None" />
    </CellTypes>
    <HorizontalGridLine type="Flat" color="FFFFFFFF" />
    <VerticalGridLine type="Flat" color="FFFFFFFF" />
    <DefaultStyle halign="General" valign="General" locked="0" parent="DataAreaDefault" />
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
      <Cell r="0" c="1" halign="Center" valign="Center" />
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
      <Cell r="1" c="1" value="진    단    서" font="DejaVu Sans|20|1|3|1" halign="Center" valign="Center" />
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
      <Cell r="6" c="7" value="tx우편번호" tag="tx우편번호" type="24" valign="Center">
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
      <Cell r="6" c="11" value="tx주소AREA" tag="tx주소AREA" type="7" valign="Center">
        <Border>
          <Left style="ThinLine" color="FF000000" width="1" />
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
      <Cell r="6" c="32" value="주소 검색" tag="tt주소검색" type="25" halign="Center" valign="Center">
        <Border>
          <Left style="ThinLine" color="FF000000" width="1" />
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
      <Cell r="22" c="1" value="위와 같이 진단합니다." halign="Center" />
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
      <Cell r="30" c="1" value="구 분" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="30" c="7" tag="000coilbanadd" type="26" valign="Center" />
      <Cell r="30" c="8" value="추가진단서" halign="Center" valign="Center" />
      <Cell r="30" c="12" tag="001coilbanadd" type="27" valign="Center" />
      <Cell r="30" c="13" value="진단서" halign="Center" valign="Center" />
      <Cell r="31" c="1" value="피보험자 주민번호" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="7" value="tx피보주민번호" tag="tx피보주민번호" type="28" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="17" value="제출 용도" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="31" c="23" tag="cb용도" type="29" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="1" value="보험회사" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="7" tag="cb보험회사명" type="30" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="17" value="의뢰 진료과목" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="32" c="23" tag="cb의뢰진료과목" type="31" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="1" value="향후 치료" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="7" tag="cb향후치료" type="32" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="17" value="보험 유형" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="33" c="23" value="tx유형" tag="tx유형" type="33" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="1" value="치료 기간" halign="Center" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="7" tag="000co치료기간" type="34" valign="Center" />
      <Cell r="34" c="8" value="발병일부터" halign="Center" valign="Center" />
      <Cell r="34" c="12" tag="001co치료기간" type="35" valign="Center" />
      <Cell r="34" c="13" value="진단일부터" halign="Center" valign="Center" />
      <Cell r="34" c="17" tag="dt치료기간" type="36" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="25" value="까지" halign="Center" valign="Center" />
      <Cell r="34" c="27" value="tx치료기간" tag="tx치료기간" type="37" valign="Center">
        <Border>
          <Left style="MediumLine" color="FF000000" width="1" />
          <Top style="MediumLine" color="FF000000" width="1" />
          <Right style="MediumLine" color="FF000000" width="1" />
          <Bottom style="MediumLine" color="FF000000" width="1" />
        </Border>
      </Cell>
      <Cell r="34" c="30" value="일간" halign="Center" valign="Center" />
      <Cell r="54" c="49" value="" />
      <Span r="1" c="1" rc="2" cc="34" />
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
      <Span r="6" c="7" rc="1" cc="4" />
      <Span r="6" c="11" rc="1" cc="21" />
      <Span r="6" c="32" rc="1" cc="3" />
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
      <Span r="30" c="8" rc="1" cc="4" />
      <Span r="30" c="13" rc="1" cc="4" />
      <Span r="31" c="1" rc="1" cc="6" />
      <Span r="31" c="7" rc="1" cc="10" />
      <Span r="31" c="17" rc="1" cc="6" />
      <Span r="31" c="23" rc="1" cc="12" />
      <Span r="32" c="1" rc="1" cc="6" />
      <Span r="32" c="7" rc="1" cc="10" />
      <Span r="32" c="17" rc="1" cc="6" />
      <Span r="32" c="23" rc="1" cc="12" />
      <Span r="33" c="1" rc="1" cc="6" />
      <Span r="33" c="7" rc="1" cc="10" />
      <Span r="33" c="17" rc="1" cc="6" />
      <Span r="33" c="23" rc="1" cc="12" />
      <Span r="34" c="1" rc="1" cc="6" />
      <Span r="34" c="8" rc="1" cc="4" />
      <Span r="34" c="13" rc="1" cc="4" />
      <Span r="34" c="17" rc="1" cc="8" />
      <Span r="34" c="25" rc="1" cc="2" />
      <Span r="34" c="27" rc="1" cc="3" />
      <Span r="34" c="30" rc="1" cc="2" />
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
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',1,'진단서','lb연번호','','연번호','LABEL','',3,5,20,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',2,'진단서','lb차트번호','','차트번호','TEXT','',3,27,20,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',3,'진단서','tx수진자명','','환자 성명','TEXT','',4,7,50,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',4,'진단서','lb주민번호','','주민등록번호','TEXT','',4,23,20,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',5,'진단서','lb성별','','성별','TEXT','',5,7,10,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',6,'진단서','tx나이','','나이','TEXT','',5,14,10,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',7,'진단서','tx전화번호','','전화번호','TEXT','',5,23,50,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',8,'진단서','tx우편번호','','우편번호','TEXT','',6,7,10,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',9,'진단서','dt발병일','','발병일','DATE/TIME','',7,7,20,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',10,'진단서','dt진단일','','진단일','DATE/TIME','',7,23,20,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',11,'진단서','ta상병명칭','','병명','TEXTAREA','',8,7,2000,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',12,'진단서','ta상병코드','','질병분류기호','TEXTAREA','',9,27,2000,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',13,'진단서','ta치료소견','','치료내용 및 향후 치료에 대한 소견','TEXTAREA','',12,7,2000,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',14,'진단서','ta용도','','용도','TEXTAREA','',20,7,200,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',15,'진단서','tx비고','','비고','TEXT','',20,26,200,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',16,'진단서','dt발행일','','발행일','DATE/TIME','',24,12,20,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',17,'진단서','lb병원명칭','','의료기관 명칭','TEXT','',26,7,100,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',18,'진단서','lb병원전화번호','','의료기관 전화번호','TEXT','',26,26,50,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',19,'진단서','ta병원주소','','의료기관 주소','TEXTAREA','',27,7,200,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',20,'진단서','tx의사면허번호','','면허번호','TEXT','',28,7,20,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',21,'진단서','tx의사성명','','의사 성명','TEXT','',28,19,50,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',22,'진단서','txDocSign','','의사 서명','TEXT','',28,27,20,0,'','','','','','','');
REPLACE INTO `certificateformattr` (`cfa_form`, `cfa_version`, `cfa_seq`, `cfa_formname`, `cfa_attrcode`, `cfa_index`, `cfa_attrname`, `cfa_type`, `cfa_encoding`, `cfa_row`, `cfa_col`, `cfa_size`, `cfa_maxrows`, `cfa_caltype`, `cfa_calculation`, `cfa_etc1`, `cfa_etc2`, `cfa_etc3`, `cfa_etc4`, `cfa_etc5`) VALUES ('0101','20260101',23,'진단서','tx병원직인','','병원 직인','TEXT','',28,31,10,0,'','','655,548,50,50','','','','');
REPLACE INTO certificateattr (ca_attrcode, ca_attrname, ca_type, ca_encoding, ca_base, ca_length, ca_basetext, ca_button, ca_multiline, ca_negdigit, ca_textinput, ca_width, ca_height, ca_etc1, ca_etc2, ca_etc3, ca_etc4, ca_etc5) VALUES
 ('tx우편번호','우편번호','TEXT','','0',10,'','','0',0,'',0,0,'','','','',''),
 ('tx주소AREA','주소','TEXT','','0',200,'','','0',0,'',0,0,'','','','',''),
 ('tt주소검색','주소 검색','TITLE','','0',0,'','','0',0,'',0,0,'tx우편번호','tx주소AREA','','',''),
 ('coilbanadd','추가진단서 여부','CHECKONLY','','0',0,'','','0',0,'',0,0,'','','','',''),
 ('tx유형','보험 유형','TEXT','','0',10,'','','0',0,'',0,0,'','','','',''),
 ('tx피보주민번호','피보험자 주민번호','TEXT','','0',20,'','','0',0,'',0,0,'','','','',''),
 ('cb용도','제출 용도','COMBO','','0',100,'','','0',0,'',0,0,'','','','',''),
 ('cb보험회사명','보험회사','COMBO','','0',100,'','','0',0,'',0,0,'','','','',''),
 ('cb의뢰진료과목','의뢰 진료과목','COMBO','','0',100,'','','0',0,'',0,0,'','','','',''),
 ('cb향후치료','향후 치료','COMBO','','0',100,'','','0',0,'',0,0,'','','','',''),
 ('co치료기간','치료기간 기준','CHECKONLY','','0',0,'','','0',0,'',0,0,'','','','',''),
 ('dt치료기간','치료 종료일','DATE/TIME','','0',20,'yyyy년 MM월 dd일','','0',0,'',0,0,'','','','',''),
 ('tx치료기간','치료 일수','TEXT','','0',3,'','','0',0,'',0,0,'','','','','');
REPLACE INTO certificateattrsitem (cai_attrcode, cai_seq, cai_item, cai_etc1, cai_etc2, cai_etc3, cai_etc4, cai_etc5) VALUES
 ('cb향후치료',1,'통원 치료','','','','',''), ('cb향후치료',2,'입원 치료','','','','',''), ('cb향후치료',3,'경과 관찰','','','','','');
REPLACE INTO certificateformattr (cfa_form, cfa_version, cfa_seq, cfa_formname, cfa_attrcode, cfa_index, cfa_attrname, cfa_type, cfa_encoding, cfa_row, cfa_col, cfa_size, cfa_maxrows, cfa_caltype, cfa_calculation, cfa_etc1, cfa_etc2, cfa_etc3, cfa_etc4, cfa_etc5) VALUES
 ('0101','20260101',24,'진단서','tx주소AREA','','주소','TEXT','',6,11,200,0,'','','','','','',''),
 ('0101','20260101',25,'진단서','tt주소검색','','주소 검색','TITLE','',6,32,0,0,'','','','','','',''),
 ('0101','20260101',26,'진단서','coilbanadd','000','추가진단서 여부','CHECKONLY','',30,7,0,0,'','','','','','',''),
 ('0101','20260101',27,'진단서','coilbanadd','001','추가진단서 여부','CHECKONLY','',30,12,0,0,'','','','','','',''),
 ('0101','20260101',28,'진단서','tx유형','','보험 유형','TEXT','',33,23,10,0,'','','','','','',''),
 ('0101','20260101',29,'진단서','tx피보주민번호','','피보험자 주민번호','TEXT','',31,7,20,0,'','','','','','',''),
 ('0101','20260101',30,'진단서','cb용도','','제출 용도','COMBO','',31,23,100,0,'','','','','','',''),
 ('0101','20260101',31,'진단서','cb보험회사명','','보험회사','COMBO','',32,7,100,0,'','','','','','',''),
 ('0101','20260101',32,'진단서','cb의뢰진료과목','','의뢰 진료과목','COMBO','',32,23,100,0,'','','','','','',''),
 ('0101','20260101',33,'진단서','cb향후치료','','향후 치료','COMBO','',33,7,100,0,'','','','','','',''),
 ('0101','20260101',34,'진단서','co치료기간','000','치료기간 기준','CHECKONLY','',34,7,0,0,'','','','','','',''),
 ('0101','20260101',35,'진단서','co치료기간','001','치료기간 기준','CHECKONLY','',34,12,0,0,'','','','','','',''),
 ('0101','20260101',36,'진단서','dt치료기간','','치료 종료일','DATE/TIME','',34,17,20,0,'','','','','','',''),
 ('0101','20260101',37,'진단서','tx치료기간','','치료 일수','TEXT','',34,27,3,0,'','','','','','','');
-- 0103 (상해진단서): 0101's layout retitled and its cell map but the title boxes, for the treatment-period rule of 0103 (co치료기간).
REPLACE INTO certificateform (cf_form, cf_version, cf_formname, cf_class, cf_file, cf_jungji, cf_etc1, cf_etc2, cf_etc3, cf_etc4, cf_etc5)
  SELECT '0103', cf_version, '상해진단서', cf_class, REPLACE(cf_file, CAST(CONVERT(_utf8mb4'진    단    서' USING euckr) AS BINARY),
         CAST(CONVERT(_utf8mb4'상  해  진  단  서' USING euckr) AS BINARY)), cf_jungji, cf_etc1, cf_etc2, cf_etc3, cf_etc4, cf_etc5
  FROM certificateform WHERE cf_form = '0101' AND cf_version = '20260101';
DELETE FROM certificateformattr WHERE cfa_form = '0103';
INSERT INTO certificateformattr SELECT '0103', cfa_version, cfa_seq, '상해진단서', cfa_attrcode, cfa_index, cfa_attrname, cfa_type, cfa_encoding,
  cfa_row, cfa_col, cfa_size, cfa_maxrows, cfa_caltype, cfa_calculation, cfa_etc1, cfa_etc2, cfa_etc3, cfa_etc4, cfa_etc5
  FROM certificateformattr WHERE cfa_form = '0101' AND cfa_version = '20260101' AND cfa_attrcode <> 'coilbanadd';  -- 0101's title boxes, which retitle (1,1) as 진단서
USE cs2002;
REPLACE INTO certificateform (cf_form, cf_version, cf_formname, cf_class, cf_file, cf_jungji, cf_etc1, cf_etc2, cf_etc3, cf_etc4, cf_etc5)
  SELECT cf_form, cf_version, cf_formname, cf_class, cf_file, cf_jungji, '', '', '', '', ''
  FROM certification.certificateform WHERE cf_form IN ('0101', '0103') AND cf_version = '20260101';
DELETE FROM certificateformattr WHERE cfa_form IN ('0101', '0103') AND cfa_version = '20260101';
INSERT INTO certificateformattr SELECT * FROM certification.certificateformattr WHERE cfa_form IN ('0101', '0103') AND cfa_version = '20260101';
REPLACE INTO certificateattr SELECT * FROM certification.certificateattr
  WHERE ca_attrcode IN (SELECT cfa_attrcode FROM certification.certificateformattr WHERE cfa_form = '0101' AND cfa_version = '20260101');
REPLACE INTO certificateattrsitem SELECT cai_attrcode, cai_seq, cai_item, '', '', '', '', '' FROM certification.certificateattrsitem;
