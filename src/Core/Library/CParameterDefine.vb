' Builds a fixed catalogue of named option lists for combo boxes and hands out copies of those
' lists. Each entry pairs a stored value with a display label read from resources. The shared
' constructor fills a name-keyed Hashtable before any shared member runs. GetParameterList copies
' one list out of it, and SetListDataSource, GetValueResource and GetValueOfIndex all work on that
' copy. An index found by value matches the position in a bound combo box because both come from
' the same entries in the same insertion order.
#Region "Imports Statements"

Imports DRADEVIO.bt.psa.v4.Core.Library
Imports DRADEVIO.bt.psa.v4.Core.Library.ComboBoxLib

#End Region

Namespace Core.Library

	''' <summary>
	''' Parameter定義クラス
	''' </summary>
	''' <remarks></remarks>
	Public Class CParameterDefine

#Region "Constructors"
#End Region

#Region "Properties"
#End Region

#Region "Methods"

#Region "GetResource"

		''' <summary>
		''' Resource取得関数
		''' </summary>
		''' <param name="resourceID">Resource ID</param>
		''' <returns></returns>
		''' <remarks></remarks>
		Private Shared Function GetResource(ByVal resourceID As String) As String
			' Every numeric ID is prefixed, so "85133" is looked up as "DRADEVIO.bt.psa.v4.85133".
			' Labels are fetched once in the shared constructor and kept as strings, so later
			' changes to what the lookup depends on do not relabel the lists.
			Return CResourceUtility.GetResource("DRADEVIO.bt.psa.v4." & resourceID)
		End Function

#End Region

		''' <summary>
		''' Parameterデータを設定する機能
		''' </summary>
		''' <param name="_targetComboBox">設定されたCombobox</param>
		''' <param name="_ParameterName">Parameter名</param>
		''' <remarks>引数：Combobox、Parameter, 処理：Parameterデータを設定する, </remarks>
		Public Shared Sub SetListDataSource(ByVal _targetComboBox As ComboBox, ByVal _ParameterName As String)

			' GetParameterList hands back a new ArrayList, so each combo box gets its own list
			' object. Under WinForms binding, two combo boxes on one form bound to the same
			' parameter name then keep separate currency managers and do not move their selections
			' together. Changing the bound list leaves the stored catalogue as it was, though the
			' item objects inside are still the ones created in the shared constructor.
			Dim aryList As ArrayList = GetParameterList(_ParameterName)
			If (aryList Is Nothing) Then Exit Sub

			' Binding resolves "DisplayMember" and "ValueMember" by name against the item type's
			' properties, so these strings must keep matching the CComboBoxListItem properties
			' that GetValueResource and GetValueOfIndex also read.
			_targetComboBox.DataSource = aryList
			_targetComboBox.DisplayMember = "DisplayMember"
			_targetComboBox.ValueMember = "ValueMember"
		End Sub

#End Region

#Region "Private Property"

		''' <summary>
		''' Maps a parameter name to its ArrayList of CComboBoxListItem entries. Only the shared
		''' constructor writes to it, and the code here only hands out copies, so the entry order
		''' fixed at construction is what every index from GetValueOfIndex refers to.
		''' </summary>
		Private Shared tblParameter As Hashtable
		Private Shared tblParameterLocalized As Hashtable
#End Region

#Region "Constructors"

		''' <summary>
		''' Shared Constructorsです
		''' </summary>
		''' <remarks></remarks>
		Shared Sub New()

			' The shared constructor runs once, before the first use of any shared member, and the
			' runtime serializes it across threads. If a resource lookup or an Add throws here,
			' the type fails to initialize, and every later call into the class throws
			' TypeInitializationException.
			tblParameter = New Hashtable
			tblParameterLocalized = New Hashtable

			' One local is reused for every list. Each block must assign a fresh ArrayList before
			' its Add into the table, otherwise the following items would be appended to the
			' previous parameter's list.
			Dim tmpParameterList As ArrayList


#Region "Device Parameter"

			'解像度(ComboBox)
			tmpParameterList = New ArrayList()
			' The empty list is stored first and filled afterwards. This works because the
			' Hashtable keeps a reference to the same ArrayList, so later Adds show up under
			' "Resolution". Hashtable.Add throws ArgumentException on a repeated key, so each
			' parameter name may appear only once in this constructor.
			tblParameter.Add("Resolution", tmpParameterList)
			tmpParameterList.Add(New CComboBoxListItem("R200_100", GetResource("85133"))) '200 x100
			tmpParameterList.Add(New CComboBoxListItem("R200_200", GetResource("85134"))) '200 x200
			tmpParameterList.Add(New CComboBoxListItem("R300_300", GetResource("85135"))) '300 x300
			tmpParameterList.Add(New CComboBoxListItem("R400_400", GetResource("85136"))) '400 x400
			tmpParameterList.Add(New CComboBoxListItem("R600_600", GetResource("85137"))) '600 x600
			' "Normal" lands at index 5 here, after the five R values. The same label ID 85130 is
			' reused in both density lists, where Normal sits at other positions, so an index
			' found in one list does not carry over to another.
			tmpParameterList.Add(New CComboBoxListItem("Normal", GetResource("85130"))) 'Normal
			tmpParameterList.Add(New CComboBoxListItem("Fine", GetResource("85131"))) 'Fine
			tmpParameterList.Add(New CComboBoxListItem("SuperFine", GetResource("85132"))) 'Super Fine
			tmpParameterList.Add(New CComboBoxListItem("UltraSuperFine", GetResource("20497"))) 'Ultra Super Fine




			'原稿面(ComboBox)
			tmpParameterList = New ArrayList()
			tblParameter.Add("Duplex", tmpParameterList)
			tmpParameterList.Add(New CComboBoxListItem("Single", GetResource("85001"))) 'Single Side
			tmpParameterList.Add(New CComboBoxListItem("Double", GetResource("85002"))) 'Double Side
			tmpParameterList.Add(New CComboBoxListItem("CoverSingle", GetResource("85003"))) 'Cover Sheet + Single


#End Region

#Region "Image Parameter"

			'色(ComboBox)
			tmpParameterList = New ArrayList()
			tblParameter.Add("Acs", tmpParameterList)
			' Label 85004 also serves as "Auto" in BackgroundDensity and OriginalImageMode, while
			' MonochromeDensity's "Auto" uses 40103. Each list still carries its own item objects
			' even where values and labels coincide.
			tmpParameterList.Add(New CComboBoxListItem("Auto", GetResource("85004"))) 'Auto detection
			tmpParameterList.Add(New CComboBoxListItem("FullColor", GetResource("85005"))) '2 color(Fullcolor)
			tmpParameterList.Add(New CComboBoxListItem("Grayscale", GetResource("85006"))) 'Grayscale
			tmpParameterList.Add(New CComboBoxListItem("Monochrome", GetResource("85007"))) 'Binary


			'モノクロ濃度(Combobox)
			tmpParameterList = New ArrayList()
			tblParameter.Add("MonochromeDensity", tmpParameterList)
			' Twelve entries: plain "Dark", then Dark4 down to Dark1, Normal at index 6, Light1 to
			' Light4, then plain "Light". GetValueOfIndex("MonochromeDensity", "Normal") therefore
			' returns 6.
			tmpParameterList.Add(New CComboBoxListItem("Auto", GetResource("40103"))) 'Auto
			tmpParameterList.Add(New CComboBoxListItem("Dark", GetResource("85008"))) '濃い Dark(5)
			tmpParameterList.Add(New CComboBoxListItem("Dark4", GetResource("85009"))) '濃い Dark(4)
			tmpParameterList.Add(New CComboBoxListItem("Dark3", GetResource("85020"))) '濃い Dark(3)
			tmpParameterList.Add(New CComboBoxListItem("Dark2", GetResource("85021"))) '濃い Dark(2)
			tmpParameterList.Add(New CComboBoxListItem("Dark1", GetResource("85022"))) '濃い Dark(1)
			tmpParameterList.Add(New CComboBoxListItem("Normal", GetResource("85130"))) 'Normal
			tmpParameterList.Add(New CComboBoxListItem("Light1", GetResource("85024"))) '薄い Light(1)
			tmpParameterList.Add(New CComboBoxListItem("Light2", GetResource("85025"))) '薄い Light(2)
			tmpParameterList.Add(New CComboBoxListItem("Light3", GetResource("85026"))) '薄い Light(3)
			tmpParameterList.Add(New CComboBoxListItem("Light4", GetResource("85027"))) '薄い Light(4)
			tmpParameterList.Add(New CComboBoxListItem("Light", GetResource("85018"))) '薄い Light

			'地肌調整(ComboBox)
			tmpParameterList = New ArrayList()
			tblParameter.Add("BackgroundDensity", tmpParameterList)
			' Also twelve entries, but with no plain Dark or Light and with Light5 and Light6
			' appended, so Normal is at index 5 here rather than 6.
			tmpParameterList.Add(New CComboBoxListItem("Auto", GetResource("85004"))) 'Auto detection
			tmpParameterList.Add(New CComboBoxListItem("Dark4", GetResource("85009"))) '濃い Dark(4)
			tmpParameterList.Add(New CComboBoxListItem("Dark3", GetResource("85020"))) '濃い Dark(3)
			tmpParameterList.Add(New CComboBoxListItem("Dark2", GetResource("85021"))) '濃い Dark(2)
			tmpParameterList.Add(New CComboBoxListItem("Dark1", GetResource("85022"))) '濃い Dark(1)
			tmpParameterList.Add(New CComboBoxListItem("Normal", GetResource("85130"))) 'Normal 
			tmpParameterList.Add(New CComboBoxListItem("Light1", GetResource("85024"))) '薄い Light(1)
			tmpParameterList.Add(New CComboBoxListItem("Light2", GetResource("85025"))) '薄い Light(2)
			tmpParameterList.Add(New CComboBoxListItem("Light3", GetResource("85026"))) '薄い Light(3)
			tmpParameterList.Add(New CComboBoxListItem("Light4", GetResource("85027"))) '薄い Light(4)
			tmpParameterList.Add(New CComboBoxListItem("Light5", GetResource("85028")))
			tmpParameterList.Add(New CComboBoxListItem("Light6", GetResource("85029")))

#End Region

#Region "Layout Parameter"

			'原稿の向き(ComboBox)
			tmpParameterList = New ArrayList()
			tblParameter.Add("OriginalDirection", tmpParameterList)
			tmpParameterList.Add(New CComboBoxListItem("Top", GetResource("85030"))) 'Top Edge Up 95/01/26 弊社標準の原稿を読ませる向き
			tmpParameterList.Add(New CComboBoxListItem("Left", GetResource("85031"))) 'Left Edge UP
			tmpParameterList.Add(New CComboBoxListItem("Right", GetResource("85032"))) 'Right Edge UP
			tmpParameterList.Add(New CComboBoxListItem("Bottom", GetResource("85033"))) 'Bottom Edge UP


			'綴じる方向（SCAN）(ComboBox)
			tmpParameterList = New ArrayList()
			tblParameter.Add("BindDirection_SCAN", tmpParameterList)
			' The SCAN list offers four entries with Auto at index 3. The FAX list below has no
			' Right entry, so Auto is at index 2 there.
			tmpParameterList.Add(New CComboBoxListItem("Top", GetResource("20444"))) '上
			tmpParameterList.Add(New CComboBoxListItem("Left", GetResource("20445"))) '左
			tmpParameterList.Add(New CComboBoxListItem("Right", GetResource("20446"))) '右
			tmpParameterList.Add(New CComboBoxListItem("Auto", GetResource("20447"))) 'Auto(200dpiの場合、選択出来ない)

			'綴じる方向（FAX）(ComboBox)
			tmpParameterList = New ArrayList()
			tblParameter.Add("BindDirection_FAX", tmpParameterList)
			tmpParameterList.Add(New CComboBoxListItem("Top", GetResource("85035"))) '上
			tmpParameterList.Add(New CComboBoxListItem("Left", GetResource("85034"))) '左
			tmpParameterList.Add(New CComboBoxListItem("Auto", GetResource("20447"))) 'Auto(200dpiの場合、選択出来ない)

			'引き出し位置 00/08/29
			'見開きコピー 00/08/29
			tmpParameterList = New ArrayList()
			' BookCopy and PageCopy hold the same three values with the same label IDs, but they
			' are separate ArrayLists, so editing one block does not affect the other.
			tblParameter.Add("BookCopy", tmpParameterList)
			tmpParameterList.Add(New CComboBoxListItem("Off", GetResource("85112")))
			tmpParameterList.Add(New CComboBoxListItem("LeftBind", GetResource("85113")))
			tmpParameterList.Add(New CComboBoxListItem("RightBind", GetResource("85114")))

			'引き出し位置 00/11/21
			'片面->ページ合成 00/11/20
			'片面->ページ合成(2in1/4in1:Rotate) 00/11/20 :Rotate
			tmpParameterList = New ArrayList()
			tblParameter.Add("PageCopy", tmpParameterList)
			tmpParameterList.Add(New CComboBoxListItem("Off", GetResource("85112")))
			tmpParameterList.Add(New CComboBoxListItem("LeftBind", GetResource("85113")))
			tmpParameterList.Add(New CComboBoxListItem("RightBind", GetResource("85114")))

			'特殊原稿(ComboBox) 00/08/29
			tmpParameterList = New ArrayList()
			tblParameter.Add("SpecialOriginMode", tmpParameterList)
			tmpParameterList.Add(New CComboBoxListItem("None", GetResource("85115"))) '無し
			tmpParameterList.Add(New CComboBoxListItem("MixedOrigin", GetResource("85116"))) '異なる用紙混載
			tmpParameterList.Add(New CComboBoxListItem("ZFold", GetResource("85117"))) '3つ折り
			tmpParameterList.Add(New CComboBoxListItem("SingleFeed", GetResource("85118"))) '1枚ずつ給紙
			tmpParameterList.Add(New CComboBoxListItem("LongOrigin", GetResource("85119"))) '長尺詰(N/A)

			'原稿画質(ComboBox)
			tmpParameterList = New ArrayList()
			tblParameter.Add("OriginalImageMode", tmpParameterList)
			tmpParameterList.Add(New CComboBoxListItem("Auto", GetResource("85004"))) 'Auto
			tmpParameterList.Add(New CComboBoxListItem("Text", GetResource("85120"))) '文字原稿
			tmpParameterList.Add(New CComboBoxListItem("TextPhoto", GetResource("85121"))) '文字/写真原稿
			tmpParameterList.Add(New CComboBoxListItem("TextPrintedPhoto", GetResource("85124"))) '新聞/雑誌写真
			tmpParameterList.Add(New CComboBoxListItem("Photo", GetResource("85122"))) '写真原稿
			tmpParameterList.Add(New CComboBoxListItem("PrintedPhoto", GetResource("85125"))) '写真原稿
			tmpParameterList.Add(New CComboBoxListItem("LowContrastOriginal", GetResource("85123"))) '淡原稿
			tmpParameterList.Add(New CComboBoxListItem("Map", GetResource("85127"))) '地図原稿
			tmpParameterList.Add(New CComboBoxListItem("GenerationCopy", GetResource("85128"))) '複写原稿
			tmpParameterList.Add(New CComboBoxListItem("LinePhoto", GetResource("85126"))) '鉛筆
#End Region

#Region "Format Parameter"

			tmpParameterList = New ArrayList()
			tblParameter.Add("FileFormat", tmpParameterList)
			tmpParameterList.Add(New CComboBoxListItem("TiffS", GetResource("85138"))) 'Tiff S
			tmpParameterList.Add(New CComboBoxListItem("Pdf", GetResource("85139"))) 'PDF
			tmpParameterList.Add(New CComboBoxListItem("CompactPdf", GetResource("85140"))) 'Compact PDF 
			tmpParameterList.Add(New CComboBoxListItem("Jpeg", GetResource("85141"))) 'JPEG
			tmpParameterList.Add(New CComboBoxListItem("Tiff", GetResource("85142"))) 'TIFF
			tmpParameterList.Add(New CComboBoxListItem("TiffF", GetResource("85143"))) 'TIFF F
			tmpParameterList.Add(New CComboBoxListItem("TiffJ", GetResource("85144"))) 'TIFF J

			tmpParameterList = New ArrayList()
			tblParameter.Add("PageFormat", tmpParameterList)
			tmpParameterList.Add(New CComboBoxListItem("MultiPage", GetResource("85145"))) 'Multi page
			tmpParameterList.Add(New CComboBoxListItem("SinglePage", GetResource("85146"))) 'Single page

			'ＦコードFAX 00/08/21
			tmpParameterList = New ArrayList()
			' "None" is the last entry here, at index 3, while the Polling list below puts its
			' "Off" entry first.
			tblParameter.Add("FaxFCode", tmpParameterList)
			tmpParameterList.Add(New CComboBoxListItem("Confidential", GetResource("85198"))) 'Confidential
			tmpParameterList.Add(New CComboBoxListItem("Board", GetResource("85199"))) 'Broadcast
			tmpParameterList.Add(New CComboBoxListItem("Relay", GetResource("85200"))) 'Relay broadcast
			tmpParameterList.Add(New CComboBoxListItem("None", GetResource("40104"))) 'なし

			'PullScan 01/01/25
			tmpParameterList = New ArrayList()
			tblParameter.Add("Polling", tmpParameterList)
			tmpParameterList.Add(New CComboBoxListItem("Off", GetResource("40642"))) 'なし
			tmpParameterList.Add(New CComboBoxListItem("Normal", GetResource("40643"))) 'Normal Pull-Scan
			tmpParameterList.Add(New CComboBoxListItem("Board", GetResource("40644"))) 'Broadcast Pull-Scan

			'原稿サイズ認識(COMBOBOX)
			tmpParameterList = New ArrayList()
			tblParameter.Add("SizeCode", tmpParameterList)
			' SizeCode ends up with 33 entries in insertion order, from "Auto" at index 0 to
			' "Unknown" at index 32. "NoValue" and "Unknown" are kept after all the named sizes.
			tmpParameterList.Add(New CComboBoxListItem("Auto", GetResource("85036"))) 'Auto
			'PSP対応 01/10/16 (一旦@Property.dllを手動で更新) 
			tmpParameterList.Add(New CComboBoxListItem("A3", GetResource("85037"))) 'A3
			tmpParameterList.Add(New CComboBoxListItem("B4", GetResource("85038"))) 'B4
			tmpParameterList.Add(New CComboBoxListItem("A4", GetResource("85039"))) 'A4
			tmpParameterList.Add(New CComboBoxListItem("B5", GetResource("85040"))) 'B5
			tmpParameterList.Add(New CComboBoxListItem("A5", GetResource("85041"))) 'A5
			tmpParameterList.Add(New CComboBoxListItem("B6", GetResource("85042"))) 'B6
			tmpParameterList.Add(New CComboBoxListItem("A6", GetResource("85043"))) 'A6
			tmpParameterList.Add(New CComboBoxListItem("In11x17", GetResource("85064"))) 'In11x17
			tmpParameterList.Add(New CComboBoxListItem("In8_1_2x14", GetResource("85067"))) 'In8_1_2x14 
			tmpParameterList.Add(New CComboBoxListItem("In8_1_2x11", GetResource("85070"))) 'In8_1_2x11 
			tmpParameterList.Add(New CComboBoxListItem("In7_1_4x10_1_2", GetResource("85076"))) 'In7_1_4x10_1_2
			tmpParameterList.Add(New CComboBoxListItem("In5_1_2x8_1_2", GetResource("85077"))) 'In5_1_2x8_1_2
			tmpParameterList.Add(New CComboBoxListItem("8K_3", GetResource("20392"))) '8K_3
			tmpParameterList.Add(New CComboBoxListItem("16K_3", GetResource("20397"))) '16K_3
			'20040107
			tmpParameterList.Add(New CComboBoxListItem("Fls", GetResource("40670"))) 'Fools
			tmpParameterList.Add(New CComboBoxListItem("Fls1", GetResource("85073"))) 'Fools1
			tmpParameterList.Add(New CComboBoxListItem("Fls2", GetResource("85071"))) 'Fools2
			tmpParameterList.Add(New CComboBoxListItem("Fls3", GetResource("85069"))) 'Fools3
			tmpParameterList.Add(New CComboBoxListItem("Fls4", GetResource("85063"))) 'Fools4
			tmpParameterList.Add(New CComboBoxListItem("Fls6", GetResource("85072"))) 'Fools6
			tmpParameterList.Add(New CComboBoxListItem("JapanesePostCard", GetResource("85090"))) 'Japanese Post Card
			tmpParameterList.Add(New CComboBoxListItem("PostCard4x6", GetResource("85091"))) 'Postcard 4x6
			tmpParameterList.Add(New CComboBoxListItem("In4x6", GetResource("20405")))
			tmpParameterList.Add(New CComboBoxListItem("PhotoE", GetResource("20400")))
			tmpParameterList.Add(New CComboBoxListItem("PhotoL", GetResource("20401")))
			tmpParameterList.Add(New CComboBoxListItem("9x13", GetResource("20402")))
			tmpParameterList.Add(New CComboBoxListItem("10x15", GetResource("20403")))
			tmpParameterList.Add(New CComboBoxListItem("13x18", GetResource("20404")))
			tmpParameterList.Add(New CComboBoxListItem("In3x5", GetResource("20406")))
			tmpParameterList.Add(New CComboBoxListItem("In225x325", GetResource("20407")))

			tmpParameterList.Add(New CComboBoxListItem("NoValue", GetResource("20385"))) '記憶媒体


			tmpParameterList.Add(New CComboBoxListItem("Unknown", GetResource("85109"))) '不明

			tmpParameterList = New ArrayList()
			tblParameter.Add("FeedDirection", tmpParameterList)
			' In FeedDirection, "Unknown" comes first at index 0, using the same label ID 85109 as
			' the last SizeCode entry.
			tmpParameterList.Add(New CComboBoxListItem("Unknown", GetResource("85109"))) '不明
			tmpParameterList.Add(New CComboBoxListItem("Sef", GetResource("85110"))) 'Short Edge Feed
			tmpParameterList.Add(New CComboBoxListItem("Lef", GetResource("85111"))) 'Long Edge Feed

			tmpParameterList = New ArrayList()
			tblParameter.Add("TimeZone", tmpParameterList)
			' Fifty-one entries, with label IDs rising by one from 85147 to 85197 in step with the
			' list. The 24 "W" values come first, so "E0_00" is at index 24 and "E13_00" at index
			' 50.
			tmpParameterList.Add(New CComboBoxListItem("W12_00", GetResource("85147"))) 'W12.0
			tmpParameterList.Add(New CComboBoxListItem("W11_30", GetResource("85148"))) 'W11.3
			tmpParameterList.Add(New CComboBoxListItem("W11_00", GetResource("85149"))) 'W11.0
			tmpParameterList.Add(New CComboBoxListItem("W10_30", GetResource("85150"))) 'W10.3	
			tmpParameterList.Add(New CComboBoxListItem("W10_00", GetResource("85151"))) 'W10.0	
			tmpParameterList.Add(New CComboBoxListItem("W9_30", GetResource("85152"))) 'W9.3		
			tmpParameterList.Add(New CComboBoxListItem("W9_00", GetResource("85153"))) 'W9.0		
			tmpParameterList.Add(New CComboBoxListItem("W8_30", GetResource("85154"))) 'W8.3
			tmpParameterList.Add(New CComboBoxListItem("W8_00", GetResource("85155"))) 'W8.0
			tmpParameterList.Add(New CComboBoxListItem("W7_30", GetResource("85156"))) 'W7.3
			tmpParameterList.Add(New CComboBoxListItem("W7_00", GetResource("85157"))) 'W7.0
			tmpParameterList.Add(New CComboBoxListItem("W6_30", GetResource("85158"))) 'W6.3
			tmpParameterList.Add(New CComboBoxListItem("W6_00", GetResource("85159"))) 'W6.0
			tmpParameterList.Add(New CComboBoxListItem("W5_30", GetResource("85160"))) 'W5.3
			tmpParameterList.Add(New CComboBoxListItem("W5_00", GetResource("85161"))) 'W5.0
			tmpParameterList.Add(New CComboBoxListItem("W4_30", GetResource("85162"))) 'W4.3
			tmpParameterList.Add(New CComboBoxListItem("W4_00", GetResource("85163"))) 'W4.0
			tmpParameterList.Add(New CComboBoxListItem("W3_30", GetResource("85164"))) 'W3.3
			tmpParameterList.Add(New CComboBoxListItem("W3_00", GetResource("85165"))) 'W3.0
			tmpParameterList.Add(New CComboBoxListItem("W2_30", GetResource("85166"))) 'W2.3
			tmpParameterList.Add(New CComboBoxListItem("W2_00", GetResource("85167"))) 'W2.0
			tmpParameterList.Add(New CComboBoxListItem("W1_30", GetResource("85168"))) 'W1.3	
			tmpParameterList.Add(New CComboBoxListItem("W1_00", GetResource("85169"))) 'W1.0	
			tmpParameterList.Add(New CComboBoxListItem("W0_30", GetResource("85170"))) 'W0.3	
			tmpParameterList.Add(New CComboBoxListItem("E0_00", GetResource("85171"))) 'E0.0	
			tmpParameterList.Add(New CComboBoxListItem("E0_30", GetResource("85172"))) 'E0.3	
			tmpParameterList.Add(New CComboBoxListItem("E1_00", GetResource("85173"))) 'E1.0	
			tmpParameterList.Add(New CComboBoxListItem("E1_30", GetResource("85174"))) 'E1.3	
			tmpParameterList.Add(New CComboBoxListItem("E2_00", GetResource("85175"))) 'E2.0
			tmpParameterList.Add(New CComboBoxListItem("E2_30", GetResource("85176"))) 'E2.3
			tmpParameterList.Add(New CComboBoxListItem("E3_00", GetResource("85177"))) 'E3.0
			tmpParameterList.Add(New CComboBoxListItem("E3_30", GetResource("85178"))) 'E3.3
			tmpParameterList.Add(New CComboBoxListItem("E4_00", GetResource("85179"))) 'E4.0
			tmpParameterList.Add(New CComboBoxListItem("E4_30", GetResource("85180"))) 'E4.3
			tmpParameterList.Add(New CComboBoxListItem("E5_00", GetResource("85181"))) 'E5.0
			tmpParameterList.Add(New CComboBoxListItem("E5_30", GetResource("85182"))) 'E5.3
			tmpParameterList.Add(New CComboBoxListItem("E6_00", GetResource("85183"))) 'E6.0
			tmpParameterList.Add(New CComboBoxListItem("E6_30", GetResource("85184"))) 'E6.3
			tmpParameterList.Add(New CComboBoxListItem("E7_00", GetResource("85185"))) 'E7.0
			tmpParameterList.Add(New CComboBoxListItem("E7_30", GetResource("85186"))) 'E7.3
			tmpParameterList.Add(New CComboBoxListItem("E8_00", GetResource("85187"))) 'E8.0
			tmpParameterList.Add(New CComboBoxListItem("E8_30", GetResource("85188"))) 'E8.3
			tmpParameterList.Add(New CComboBoxListItem("E9_00", GetResource("85189"))) 'E9.0
			tmpParameterList.Add(New CComboBoxListItem("E9_30", GetResource("85190"))) 'E9.3
			tmpParameterList.Add(New CComboBoxListItem("E10_00", GetResource("85191"))) 'E10.0
			tmpParameterList.Add(New CComboBoxListItem("E10_30", GetResource("85192"))) 'E10.3
			tmpParameterList.Add(New CComboBoxListItem("E11_00", GetResource("85193"))) 'E11.0
			tmpParameterList.Add(New CComboBoxListItem("E11_30", GetResource("85194"))) 'E11.3
			tmpParameterList.Add(New CComboBoxListItem("E12_00", GetResource("85195"))) 'E12.0
			tmpParameterList.Add(New CComboBoxListItem("E12_30", GetResource("85196"))) 'E12.3
			tmpParameterList.Add(New CComboBoxListItem("E13_00", GetResource("85197"))) 'E13.0

			tmpParameterList = New ArrayList()
			tblParameter.Add("OnOff", tmpParameterList)
			' Unlike the later on/off lists, these values are passed as Boolean True and False
			' rather than strings. The lookup methods run the stored value through CStr before
			' comparing, and CStr of True gives "True", so callers search with the text form.
			tmpParameterList.Add(New CComboBoxListItem(True, GetResource("20736")))
			tmpParameterList.Add(New CComboBoxListItem(False, GetResource("20737")))


#End Region

			'ボックス転送時に利用する便利パラメータ
			'Off/On(ComboBox)

			tmpParameterList = New ArrayList()
			tblParameter.Add("OnOffKitei", tmpParameterList)
			' The first entry's value is String.Empty, so GetValueOfIndex("OnOffKitei", "")
			' returns 0 and "True" returns 1. Boolean.TrueString and FalseString are "True" and
			' "False".
			tmpParameterList.Add(New CComboBoxListItem(String.Empty, GetResource("02756")))
			tmpParameterList.Add(New CComboBoxListItem([Boolean].TrueString, GetResource("85201"))) 'On
			tmpParameterList.Add(New CComboBoxListItem([Boolean].FalseString, GetResource("85202"))) 'Off


#Region "User Parameter"


			'Communication line(ComboBox)
			tmpParameterList = New ArrayList()
			' SendBasicModeFax further down repeats these three values, but its "None" takes label
			' 85303 instead of 85302.
			tblParameter.Add("CommunicationLine", tmpParameterList)
			tmpParameterList.Add(New CComboBoxListItem("None", GetResource("85302"))) 'なし
			tmpParameterList.Add(New CComboBoxListItem("Line1", GetResource("85300"))) '(LINE1)
			tmpParameterList.Add(New CComboBoxListItem("Line2", GetResource("85301"))) '(LINE2)


			'上限動作ComboBox
			tmpParameterList = New ArrayList()
			tblParameter.Add("LimitAction", tmpParameterList)
			tmpParameterList.Add(New CComboBoxListItem("Passing", GetResource("85251"))) '印刷する
			tmpParameterList.Add(New CComboBoxListItem("NoPassing", GetResource("85252"))) '印刷しない

			'Authな方式(Hパラ)ComboBox
			tmpParameterList = New ArrayList()
			tblParameter.Add("AuthType", tmpParameterList)
			'Device"パラメータ"形式なParameter
			tmpParameterList.Add(New CComboBoxListItem("None", GetResource("85302")))
			tmpParameterList.Add(New CComboBoxListItem("Server", GetResource("85256"))) '外部サーバ
			tmpParameterList.Add(New CComboBoxListItem("Device", GetResource("85257"))) '本体

			'Authな方式(Hパラ)ComboBox
			tmpParameterList = New ArrayList()
			tblParameter.Add("AuthTypeWithoutNone", tmpParameterList)
			'なし項目がないAuthParameter
			tmpParameterList.Add(New CComboBoxListItem("Server", GetResource("85256"))) '外部サーバ
			tmpParameterList.Add(New CComboBoxListItem("Device", GetResource("85257"))) '本体

			'認証動作ComboBox
			tmpParameterList = New ArrayList()
			tblParameter.Add("AuthAction", tmpParameterList)
			' "On" reuses label 85201, the same label as the On entry of OnOffKitei.
			tmpParameterList.Add(New CComboBoxListItem("On", GetResource("85201"))) 'すべて操作可能
			tmpParameterList.Add(New CComboBoxListItem("Public", GetResource("85260"))) 'Publicボックスのみ操作可能（Public/Personal/Group）
			tmpParameterList.Add(New CComboBoxListItem("All", GetResource("85261"))) '一部操作可能（Public/Personal/Group）

			'認証サーバ方式ComboBox
			tmpParameterList = New ArrayList()
			tblParameter.Add("ServerType", tmpParameterList)
			tmpParameterList.Add(New CComboBoxListItem("Ntlm", GetResource("85263"))) 'NTLM
			tmpParameterList.Add(New CComboBoxListItem("Nds", GetResource("85264"))) 'NDS
			tmpParameterList.Add(New CComboBoxListItem("ActiveDirectory", GetResource("85265"))) 'ActiveDirectory

			'部課紐付ComboBox
			tmpParameterList = New ArrayList()
			tblParameter.Add("TrackType", tmpParameterList)
			tmpParameterList.Add(New CComboBoxListItem("None", GetResource("85302"))) 'なし
			tmpParameterList.Add(New CComboBoxListItem("AccountPassword", GetResource("85268"))) '部課コード/パスワード
			tmpParameterList.Add(New CComboBoxListItem("Password", GetResource("85269"))) 'パスワード

			'パネル登録のコンボボックス
			tmpParameterList = New ArrayList()
			tblParameter.Add("SendMode", tmpParameterList)
			' The leading entry has an empty value and an empty label and is built without
			' GetResource, so it shows as a blank row. GetValueOfIndex("SendMode", "") returns 0.
			' Because VB's = treats Nothing as an empty string, passing Nothing also gives 0.
			tmpParameterList.Add(New CComboBoxListItem("", ""))
			tmpParameterList.Add(New CComboBoxListItem("Fax", GetResource("85282"))) 'Fax Mode
			tmpParameterList.Add(New CComboBoxListItem("Ifax", GetResource("85283"))) 'Internet Fax
			tmpParameterList.Add(New CComboBoxListItem("Email", GetResource("85284"))) 'eMail
			tmpParameterList.Add(New CComboBoxListItem("Ftp", GetResource("85285"))) 'FTP
			tmpParameterList.Add(New CComboBoxListItem("Smb", GetResource("85286"))) 'Smb
			tmpParameterList.Add(New CComboBoxListItem("Box", GetResource("85287"))) 'Box（黄色本にはありません）
			tmpParameterList.Add(New CComboBoxListItem("BoxBody", GetResource("40740"))) 'Box（本体）
			tmpParameterList.Add(New CComboBoxListItem("BoxFiery", GetResource("40741"))) 'Box（Fiery）


			'送信メニューのコンボボックス
			tmpParameterList = New ArrayList()
			tblParameter.Add("SendModeProgram", tmpParameterList)

			' This list starts with a "None" entry instead of a blank one and inserts Abbr and
			' GroupAbbr before the two Box entries. As a result, "BoxBody" is index 9 here but
			' index 7 in SendMode.
			tmpParameterList.Add(New CComboBoxListItem("None", GetResource("20325"))) 'None
			tmpParameterList.Add(New CComboBoxListItem("Fax", GetResource("85282"))) 'Fax Mode
			tmpParameterList.Add(New CComboBoxListItem("Ifax", GetResource("85283"))) 'Internet Fax
			tmpParameterList.Add(New CComboBoxListItem("Email", GetResource("85284"))) 'eMail
			tmpParameterList.Add(New CComboBoxListItem("Ftp", GetResource("85285"))) 'FTP
			tmpParameterList.Add(New CComboBoxListItem("Smb", GetResource("85286"))) 'Smb
			tmpParameterList.Add(New CComboBoxListItem("Box", GetResource("85287"))) 'Box（黄色本にはありません）
			tmpParameterList.Add(New CComboBoxListItem("Abbr", GetResource("85288"))) '個別短縮
			tmpParameterList.Add(New CComboBoxListItem("GroupAbbr", GetResource("85289"))) 'グループ
			tmpParameterList.Add(New CComboBoxListItem("BoxBody", GetResource("40740"))) 'Box（本体）
			tmpParameterList.Add(New CComboBoxListItem("BoxFiery", GetResource("40741"))) 'Box（Fiery）

			'パネル登録のコンボボックス(FAX)
			tmpParameterList = New ArrayList()
			tblParameter.Add("SendBasicModeFax", tmpParameterList)
			tmpParameterList.Add(New CComboBoxListItem("None", GetResource("85303"))) 'なし
			tmpParameterList.Add(New CComboBoxListItem("Line1", GetResource("85300"))) 'LINE1
			tmpParameterList.Add(New CComboBoxListItem("Line2", GetResource("85301"))) 'LINE2

			'Authな方式(Hパラ)ComboBox
			tmpParameterList = New ArrayList()
			tblParameter.Add("SelectAuthMode", tmpParameterList)
			' The values are the digit strings "0" to "3", so callers must look them up with those
			' strings, not with integers.
			tmpParameterList.Add(New CComboBoxListItem("0", GetResource("20330"))) '機械デフォルト
			tmpParameterList.Add(New CComboBoxListItem("1", GetResource("20327"))) 'NTLM
			tmpParameterList.Add(New CComboBoxListItem("2", GetResource("20328"))) 'NDS
			tmpParameterList.Add(New CComboBoxListItem("3", GetResource("20329"))) 'ActiveDirectory


			'テンプレート選択ComboBox
			tmpParameterList = New ArrayList()
			tblParameter.Add("SelectInstallTemplates", tmpParameterList)
			tmpParameterList.Add(New CComboBoxListItem("template1", GetResource("20257"))) 'テンプレート1
			tmpParameterList.Add(New CComboBoxListItem("template2", GetResource("20258"))) 'テンプレート2
			tmpParameterList.Add(New CComboBoxListItem("template3", GetResource("20259"))) 'テンプレート3

			'固定倍率
			tmpParameterList = New ArrayList()
			tblParameter.Add("FixZoomCode", tmpParameterList)

			' Fifteen codes kept exactly as written. GetValueOfIndex compares with =, so under the
			' default binary Option Compare a code such as "A050" must be passed with the same
			' letter case.
			tmpParameterList.Add(New CComboBoxListItem("A050", GetResource("20308"))) '定形 A0->A2
			tmpParameterList.Add(New CComboBoxListItem("B050", GetResource("20309"))) '定形 B0->B2
			tmpParameterList.Add(New CComboBoxListItem("A065", GetResource("20310"))) '定形 A0->B1
			tmpParameterList.Add(New CComboBoxListItem("A071", GetResource("20311"))) '定形 A1->A3
			tmpParameterList.Add(New CComboBoxListItem("A077", GetResource("20312"))) '定形 A2->A4
			tmpParameterList.Add(New CComboBoxListItem("A082", GetResource("20313"))) '定形 B1->A3
			tmpParameterList.Add(New CComboBoxListItem("A086", GetResource("20314"))) '定形 B2->A4
			tmpParameterList.Add(New CComboBoxListItem("A100", GetResource("20315"))) '定形 A3->A3
			tmpParameterList.Add(New CComboBoxListItem("A115", GetResource("20316")))  '定形 A4->A3
			tmpParameterList.Add(New CComboBoxListItem("A122", GetResource("20317"))) '定形 A3->B4
			tmpParameterList.Add(New CComboBoxListItem("A129", GetResource("20318"))) '定形 A4->B4
			tmpParameterList.Add(New CComboBoxListItem("A141", GetResource("20319"))) '定形 A3->A4
			tmpParameterList.Add(New CComboBoxListItem("A155", GetResource("20320")))  '定形 A4->A4/A4
			tmpParameterList.Add(New CComboBoxListItem("A200", GetResource("20321"))) '定形 A4->A3/A3
			tmpParameterList.Add(New CComboBoxListItem("B200", GetResource("20322"))) '定形 B4->B4/B4

#End Region

			'レベル選択
			'レベル(Brightness)(ComboBox)
			tmpParameterList = New ArrayList()
			tblParameter.Add("Brightness", tmpParameterList)
			' Values step by 3 from "0" to "18", so for these seven entries the index equals the
			' value divided by 3. For example, "12" is at index 4.
			tmpParameterList.Add(New CComboBoxListItem("0", GetResource("40593")))
			tmpParameterList.Add(New CComboBoxListItem("3", GetResource("40594")))
			tmpParameterList.Add(New CComboBoxListItem("6", GetResource("40595")))
			tmpParameterList.Add(New CComboBoxListItem("9", GetResource("40596")))
			tmpParameterList.Add(New CComboBoxListItem("12", GetResource("40597")))
			tmpParameterList.Add(New CComboBoxListItem("15", GetResource("40598")))
			tmpParameterList.Add(New CComboBoxListItem("18", GetResource("40599")))


			'UserWorkwithTrack
			tmpParameterList = New ArrayList()
			tblParameter.Add("UserWorkwithTrack", tmpParameterList)
			' These lists take their labels from GetResourceMessage with dotted keys, not from the
			' prefixed numeric IDs used by GetResource.
			tmpParameterList.Add(New CComboBoxListItem([Boolean].TrueString, CResourceUtility.GetResourceMessage("Parameter.UserWorkwithTrack.On")))
			tmpParameterList.Add(New CComboBoxListItem([Boolean].FalseString, CResourceUtility.GetResourceMessage("Parameter.UserWorkwithTrack.Off")))

			'NonAuthPrint
			tmpParameterList = New ArrayList()
			tblParameter.Add("NonAuthPrint", tmpParameterList)
			' NonAuthPrint puts False first, the reverse of UserWorkwithTrack and ListOn. So
			' "True" is index 1 here and index 0 in those two lists.
			tmpParameterList.Add(New CComboBoxListItem([Boolean].FalseString, CResourceUtility.GetResourceMessage("Parameter.NonAuthPrint.Off")))
			tmpParameterList.Add(New CComboBoxListItem([Boolean].TrueString, CResourceUtility.GetResourceMessage("Parameter.NonAuthPrint.On")))

			'ListOn
			tmpParameterList = New ArrayList()
			tblParameter.Add("ListOn", tmpParameterList)
			tmpParameterList.Add(New CComboBoxListItem([Boolean].TrueString, CResourceUtility.GetResourceMessage("Parameter.ListOn.On")))
			tmpParameterList.Add(New CComboBoxListItem([Boolean].FalseString, CResourceUtility.GetResourceMessage("Parameter.ListOn.Off")))

			'Ntp入力タイムゾーン
			tmpParameterList = New ArrayList()
			tblParameter.Add("NtpTimeZone", tmpParameterList)
			' Twelve entries from GMT-1 to GMT-12 come first. Each label key is built the same way
			' as its value, for example "Parameter.TimeZone.Minus3" for GMT-3.
			For loop1 As Integer = 1 To 12
				tmpParameterList.Add(New CComboBoxListItem("GMT" & "-" & loop1.ToString, CResourceUtility.GetResourceMessage("Parameter.TimeZone.Minus" & loop1.ToString)))
			Next

			' This loop starts at 0, adding thirteen entries GMT+0 to GMT+12 after the minus
			' block, for 25 entries in all. GetValueOfIndex("NtpTimeZone", "GMT+0") returns 12,
			' and there is no "GMT-0" entry.
			For loop1 As Integer = 0 To 12
				tmpParameterList.Add(New CComboBoxListItem("GMT" & "+" & loop1.ToString, CResourceUtility.GetResourceMessage("Parameter.TimeZone.Plus" & loop1.ToString)))
			Next

		End Sub

#End Region
#Region "Methods"

		''' <summary>
		''' Parameter名から、Parameterリストをランタイムを取得する関数
		''' </summary>
		''' <param name="sParameterName">Parameter名</param>
		''' <returns>Parameterリスト</returns>
		''' <remarks></remarks>
		Public Shared Function GetParameterList(ByVal sParameterName As String) As ArrayList

			' Returns a shallow copy: a new ArrayList holding the same item references, so callers
			' may add, remove or reorder entries without touching the catalogue. An unknown name
			' makes the Hashtable return Nothing, and New ArrayList then throws
			' ArgumentNullException. A Nothing name throws from the Hashtable indexer. Keys match
			' case-sensitively, so "resolution" is not found.
			Return New ArrayList(CType(tblParameter(sParameterName), ArrayList))

		End Function

		''' <summary>
		''' ValuMenber を指定してDisplayMemberを取得する関数
		''' </summary>
		''' <param name="sParameterName">Conbo名</param>
		''' <param name="sValueName">設定値</param>
		''' <returns>結果</returns>
		''' <remarks></remarks>
		Public Shared Function GetValueResource(ByVal sParameterName As String, ByVal sValueName As String) As String

			' Each call copies the list again through GetParameterList, so an unknown parameter
			' name throws instead of returning the empty string.
			Dim arrParameter As ArrayList = GetParameterList(sParameterName)
			Dim sValue As String = ""

			' Both sides are upper-cased, so the match ignores letter case. For example,
			' GetValueResource("Acs", "fullcolor") matches "FULLCOLOR" at index 1 and returns that
			' entry's label. The loop stops at the first match, and a Nothing sValueName throws
			' NullReferenceException at ToUpper.
			For i As Integer = 0 To arrParameter.Count - 1
				Dim li As CComboBoxListItem = CType(arrParameter.Item(i), CComboBoxListItem)
				If CStr(li.ValueMember).ToUpper.Equals(sValueName.ToUpper) Then
					sValue = li.DisplayMember
					Exit For
				End If
			Next
			' Returns "" when no entry matches, so a caller cannot tell a missing value from an
			' entry whose label is empty, such as the blank first row of SendMode.
			Return sValue

		End Function

		''' <summary>
		''' ValuMenber を指定してリストのindexを取得する関数
		''' </summary>
		''' <param name="sParameterName">Conbo名</param>
		''' <param name="sValueName">設定値</param>
		''' <returns>結果</returns>
		''' <remarks></remarks>
		Public Shared Function GetValueOfIndex(ByVal sParameterName As String, ByVal sValueName As String) As Integer

			' The list comes from the same GetParameterList copy that SetListDataSource binds, so
			' the result can serve as the SelectedIndex of a combo box bound with the same
			' parameter name.
			Dim arrParameter As ArrayList = GetParameterList(sParameterName)
			Dim May As Integer
			' -1 means no match, which is also the value ComboBox.SelectedIndex uses for no
			' selection.
			May = -1
			For i As Integer = 0 To arrParameter.Count - 1
				Dim li As CComboBoxListItem = CType(arrParameter.Item(i), CComboBoxListItem)
				' Uses VB's = instead of upper-casing, so unlike GetValueResource the match is
				' case-sensitive under the default binary Option Compare.
				' GetValueOfIndex("Resolution", "R300_300") returns 2, but "r300_300" returns -1.
				If CStr(li.ValueMember) = sValueName Then
					May = i
					Exit For
				End If
			Next
			Return May

		End Function

#End Region

	End Class

End Namespace
