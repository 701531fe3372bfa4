Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class haridan1
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' The DebuggerNonUserCode attribute makes the debugger step over this constructor by default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        ' The base constructor must run first. The New field initializers for Sunpou, CL, CL_2 and
        ' the three StringBuilders run right after it and before InitializeComponent, so those
        ' objects already exist even for events raised while control properties are being set.
        MyBase.New()
        InitializeComponent()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call, not on finalization, so owned
        ' components are released only on that path.
        If Disposing Then
            ' The null check matters because components stays Nothing unless something assigns a
            ' container to it.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases, so the form's own handle and child controls are
        ' released even when Disposing is False.
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' ToolTip1 is declared without WithEvents, so its events cannot be bound through Handles
    ''' clauses.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Handles clauses in other parts of this partial class can bind to WithEvents fields like this
    ''' one. Assigning a different object to the field moves those handlers to the new object.
    ''' </summary>
    Public WithEvents Command6 As System.Windows.Forms.Button
    Public WithEvents Command5 As System.Windows.Forms.Button
    ''' <summary>
    ''' The _Check1_ fields run from _Check1_0 to _Check1_26, 27 in all, which matches the 27
    ''' entries of strMoji and the 27 columns of strState. They are separate fields, not an array,
    ''' so a loop over them needs its own mapping from index to control.
    ''' </summary>
    Public WithEvents _Check1_23 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_22 As System.Windows.Forms.CheckBox
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents _Check1_18 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_17 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_16 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_11 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_10 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_9 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_8 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_1 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_26 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_25 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_24 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_20 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_19 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_21 As System.Windows.Forms.CheckBox
    Public WithEvents Check2 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Neither dialog is WithEvents, so a caller acts on the result returned by ShowDialog rather
    ''' than on dialog events.
    ''' </summary>
    Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
    Public CommonDialog1Color As System.Windows.Forms.ColorDialog
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' Fields declared Friend are visible only inside this assembly, while the Public ones above
    ''' can also be reached from other assemblies.
    ''' </summary>
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Combo6 As System.Windows.Forms.ComboBox
    Friend WithEvents _Check1_15 As System.Windows.Forms.CheckBox
    Friend WithEvents _Check1_14 As System.Windows.Forms.CheckBox
    Friend WithEvents _Check1_13 As System.Windows.Forms.CheckBox
    Friend WithEvents _Check1_12 As System.Windows.Forms.CheckBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents _Check1_7 As System.Windows.Forms.CheckBox
    Friend WithEvents _Check1_6 As System.Windows.Forms.CheckBox
    Friend WithEvents _Check1_5 As System.Windows.Forms.CheckBox
    Friend WithEvents _Check1_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _Check1_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _Check1_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _Check1_0 As System.Windows.Forms.CheckBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' Picture1 is a Panel and PictureBox1 is a PictureBox, so despite the similar names they
    ''' expose different members.
    ''' </summary>
    Friend WithEvents Picture1 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' A LabelArray from the VB6 compatibility library groups labels under an index. A label
    ''' belongs to the array only after it is registered with an index.
    ''' </summary>
    Friend WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents Label12 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    ''' <summary>
    ''' The TextBox0 to TextBox26 fields, 27 in all, are separate fields declared out of numeric
    ''' order. Their declaration order says nothing about layout or tab order.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    ''' <summary>
    ''' The combo boxes form two groups of four, numbered 40 to 43 and 50 to 53.
    ''' </summary>
    Friend WithEvents ComboBox50 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox40 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox53 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox52 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox51 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox43 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox42 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox41 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
#End Region
    '****************************************************************
    '*                                                              *
    '*　ファイル名称：haridan1.Frm                                  *
    '*                                                              *
    '*　処理概要　　：木造模擬図面作成ソフト入力画面                *
    '*                                                              *
    '*　機能説明　　：木造模擬図面作成ソフト                        *
    '*　使用ＤＢ　　：無し                                          *
    '*　更新履歴　　：Ver. 0.05                                     *
    '*                                                              *
    '****************************************************************

    '入力画面SW
    Dim blnColorChangeMode As Boolean
    ''' <summary>
    ''' Jww_color holds 11 entries, 0 to 10, typed Object. With Option Strict Off, member access on
    ''' them is resolved late, at run time.
    ''' </summary>
    Dim Jww_color(10) As Object
    ''' <summary>
    ''' Fields declared with New here are created once per form instance and live as long as the
    ''' form.
    ''' </summary>
    Dim Sunpou As New jww_sunpou_module.Jww_Sunpou

    ''' <summary>
    ''' Every two-dimensional Double array in this class has a second dimension with entries 0 and
    ''' 1. All start as zeros when the form is built.
    ''' </summary>
    Dim dblKizyun_Sen(1, 1) As Double '基準通り芯線
    ''' <summary>
    ''' CL and CL_2 are single instances for the form's lifetime, so any state they keep carries
    ''' over between uses.
    ''' </summary>
    Dim CL As New Jww_Gaihen
    Dim CL_2 As New Jww_Moji_Houkou

    ''' <summary>
    ''' The outer array has 4 rows and the inner one has 6, so code that fills both must use their
    ''' separate upper bounds.
    ''' </summary>
    Dim dblSurabu_Upper(3, 1) As Double 'スラブ外周線
    Dim dblSurabu_Lower(5, 1) As Double 'スラブ内周

    ''' <summary>
    ''' Both flags start False until code sets them.
    ''' </summary>
    Dim blnSurabu_Dansa As Boolean      'スラブでの段差あり

    Dim blnSurabu_Hazure As Boolean     'スラブの段差で図面で隠れてしまうとき

    '基礎天端寸法のスラブ
    Dim dblKouzouHari(3, 1) As Double
    ''' <summary>
    ''' dblHariShiage has 6 rows against 4 in dblKouzouHari.
    ''' </summary>
    Dim dblHariShiage(5, 1) As Double

    '基礎天端寸法の壁
    Dim dblKouzouKabe(3, 1) As Double
    ''' <summary>
    ''' Unlike the pair above, both wall arrays have 4 rows.
    ''' </summary>
    Dim dblKabeShiage(3, 1) As Double

    'FLマーク
    Dim dblFL_Mark(2, 1) As Double

    ''' <summary>
    ''' dblPai starts at 0. Any calculation that reads it before it is assigned sees 0.
    ''' </summary>
    Dim dblPai As Double

    ''' <summary>
    ''' The dblTen_ arrays have 3, 4, 2, 3, 3, 3, 3, 6 and 2 rows for indices 0 through 8.
    ''' </summary>
    Dim dblTen_0(2, 1) As Double
    Dim dblTen_1(3, 1) As Double
    Dim dblTen_2(1, 1) As Double
    Dim dblTen_3(2, 1) As Double
    Dim dblTen_4(2, 1) As Double
    Dim dblTen_5(2, 1) As Double
    Dim dblTen_6(2, 1) As Double
    Dim dblTen_7(5, 1) As Double
    Dim dblTen_8(1, 1) As Double
    ''' <summary>
    ''' strMoji, dblMoji and bytMoji_Houkou each declare 27 entries, 0 to 26. Changing one bound
    ''' without the others leaves indices that exist in one array but not in the rest.
    ''' </summary>
    Dim strMoji(26) As String
    ''' <summary>
    ''' dblMoji has one row per entry of strMoji, 27 in all.
    ''' </summary>
    Dim dblMoji(26, 1) As Double
    ''' <summary>
    ''' Byte allows only 0 to 255. Assigning a value outside that range raises an overflow error.
    ''' </summary>
    Dim bytMoji_Houkou(26) As Byte
    ''' <summary>
    ''' strMojiStr has 4 entries, 0 to 3, and is independent of the 27-entry text arrays.
    ''' </summary>
    Dim strMojiStr(3) As String

    '引き出し線用
    Dim dblHikidashi_0(5, 1) As Double
    ''' <summary>
    ''' The dblHikidashi_ arrays have 6, 8, 4, 6, 6, 6, 6, 12 and 4 rows for indices 0 through 8.
    ''' </summary>
    Dim dblHikidashi_1(7, 1) As Double
    Dim dblHikidashi_2(3, 1) As Double
    Dim dblHikidashi_3(5, 1) As Double
    Dim dblHikidashi_4(5, 1) As Double
    Dim dblHikidashi_5(5, 1) As Double
    Dim dblHikidashi_6(5, 1) As Double
    Dim dblHikidashi_7(11, 1) As Double
    Dim dblHikidashi_8(3, 1) As Double

    ''' <summary>
    ''' dblHanare starts at 0, which places the dimension line at zero distance until code assigns a
    ''' value.
    ''' </summary>
    Dim dblHanare As Double '芯芯から図面上の寸法線までの距離

    '補助線用
    Dim dblHozyosen_Left(1, 1) As Double
    ''' <summary>
    ''' Left and right auxiliary lines each have 2 rows.
    ''' </summary>
    Dim dblHozyosen_Right(1, 1) As Double

    ''' <summary>
    ''' dblHarisokoSolid has 4 rows, the same as dblKouzouHari.
    ''' </summary>
    Dim dblHarisokoSolid(3, 1) As Double '張り外周線

    '回転軸（回転の中心座標）
    Dim dblRotates_X As Double
    ''' <summary>
    ''' Until assigned, the rotation center is at 0, 0.
    ''' </summary>
    Dim dblRotates_Y As Double

    'DAtaファイルに書き込むデータ
    Dim Write_Data_Sen As New System.Text.StringBuilder
    ''' <summary>
    ''' Write_Data_Ten is Public while the line and text builders are Private, so only the point
    ''' data can be reached by other classes. None of the three builders is cleared by any code
    ''' here, so their text keeps growing for the life of the form unless code elsewhere clears it.
    ''' </summary>
    Public Write_Data_Ten As New System.Text.StringBuilder '点のデータ用
    Dim Write_Data_Moji As New System.Text.StringBuilder

    'ファイルに書き込む回数
    Dim intCount As Short

    '文字の座標用
    Dim dblMoji_X As Double
    ''' <summary>
    ''' dblMoji_X and dblMoji_Y form one shared coordinate pair. Any method that sets them
    ''' overwrites the position left by the previous one.
    ''' </summary>
    Dim dblMoji_Y As Double
    ''' <summary>
    ''' blnMoji_Osamari starts False.
    ''' </summary>
    Dim blnMoji_Osamari As Boolean

    ''' <summary>
    ''' Sunpou_Sen starts as Nothing rather than an empty string until it is assigned.
    ''' </summary>
    Dim Sunpou_Sen As String 'データファイルに書き込む線文法

    'ダミーデータ
    Dim dummy_lc As Short
    ''' <summary>
    ''' Both dummy values are Short and start at 0.
    ''' </summary>
    Dim dummy_lt As Short
    '----------------------------------------------------------------

    'エラー
    Dim blnError As Boolean

    '梁・桁伏図用
    Dim udtBeam() As jww_Add_Kouzoutai.beam  '梁・桁配列から送られてきたデータ保存用
    ''' <summary>
    ''' strBeamFile_Name starts as Nothing until code assigns a file name.
    ''' </summary>
    Dim strBeamFile_Name As String

    ''' <summary>
    ''' blnLoad starts False.
    ''' </summary>
    Dim blnLoad As Boolean

    '床伏図・平家伏図コントロール配列用
    Dim Textbox() As TextBox

    ''' <summary>
    ''' Each state array has a single row, index 0. strHaridan_2_State has 19 columns, 0 to 18, and
    ''' strState has 27, 0 to 26.
    ''' </summary>
    Dim strHaridan_2_State(0, 18) As String
    ''' <summary>
    ''' The 27 columns of strState match the count of the _Check1_ and TextBox fields, which lets
    ''' one column correspond to each numbered control.
    ''' </summary>
    Dim strState(0, 26) As String


End Class
