' Form for drawing beam sections. It loads a tab-separated beam list into udtBeam and Combo6,
' fills the size boxes from the chosen beam, and lets the user pick a colour. On Command1 it reads
' haridan2.dat, checks the input, builds and writes the drawing data, then ends the application.
' udtBeam is shared state whose element 0 is a placeholder, so combo index i maps to udtBeam(i +
' 1). Loading a list locks the size boxes read-only, and clearing unlocks them.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class haridan1
	Inherits System.Windows.Forms.Form
	Public WithEvents Label41 As System.Windows.Forms.Label

	''' <summary>
	''' Left-pads the hex text with zeros to six digits, keeping the rightmost six if it is longer,
	''' and returns its bytes lowest first as "&amp;H" strings; e.g. "FF8" becomes "000FF8", giving
	''' &amp;HF8, &amp;H0F, &amp;H00.
	''' </summary>
	Private Function ColorName(ByVal strColorName As String) As String()

		Dim strTemp As String


		strTemp = "000000"
		Dim strColor(2) As String

		strTemp = VB.Right(strTemp & strColorName, 6)
		strColor(0) = "&H" & VB.Right(strTemp, 2)
		strColor(1) = "&H" & Mid(strTemp, 3, 2)
		strColor(2) = "&H" & VB.Left(strTemp, 2)
		ColorName = strColor


	End Function


	Private Sub Check2_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles Check2.CheckStateChanged

		If Check2.CheckState = System.Windows.Forms.CheckState.Checked Then
			Button4.Enabled = True
		Else
			Button4.Enabled = False
		End If

	End Sub

	'コンボボックス6の定義を行っています。
	'梁リスト読込コンボの設定を行っています。
	Private Sub Combo6_SelectedIndexChanged(eventSender As Object, eventArgs As EventArgs) Handles Combo6.SelectedIndexChanged

		Dim intSelect As Integer

		' Adds one because udtBeam(0) is the placeholder left out of the combo; the level is shown
		' without its sign.
		intSelect = Combo6.SelectedIndex + 1
		TextBox2.Text = CStr(udtBeam(intSelect).dblWide)
		TextBox5.Text = CStr(udtBeam(intSelect).dblHeight)
		TextBox7.Text = CStr(System.Math.Abs(udtBeam(intSelect).dblLevel))

		TextBox12.Text = udtBeam(intSelect).strName
		TextBox13.Text = CStr(udtBeam(intSelect).dblWide)
		TextBox19.Text = CStr(udtBeam(intSelect).dblHeight)

	End Sub

	'実行ボタン（作図の実行を行っている）
	Private Sub Command1_Click(eventSender As Object, eventArgs As EventArgs) Handles Command1.Click
        ' A failed settings read only shows a message and does not stop the steps below; after
        ' Input_Check passes, each step runs in this order and then the program ends.
        Haridan2_data_set()
        If Input_Check() = False Then Exit Sub
        Coordinates_Data_Set()                      ''増加
        All_Write_Data_Set_Ten()
        All_Write_Data_Set_Sen()
        Write_Data_Set_Moji()
        All_Write_Data()
        Data_Write()
        Me.Close()
        System.Windows.Forms.Application.Exit()

    End Sub

    '詳細設定ファイルを読込んでいる

    Sub Haridan2_data_set()
        Try
            Dim Index_Text As Short
            Dim Input_file_busu As Integer
            Dim strTemp As String

            Input_file_busu = FreeFile()

            FileOpen(Input_file_busu, strOutPutFoldName & "haridan2.dat", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
            strTemp = LineInput(Input_file_busu)
            ' The first line must contain this marker, otherwise the user is told and nothing is
            ' stored.
            If InStr(strTemp, "梁断面作図", CompareMethod.Binary) = 0 Then
                MsgBox("設定ファイルの読込みが出来ませんでした。設定を行ってください", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Me.Text)
                FileClose()
                Exit Sub
            End If


            ' Copies the next 19 lines into strHaridan_2_State(0, 0..18); if the file ends early,
            ' LineInput throws into the Catch and the lines read so far stay stored.
            For Index_Text = 0 To 18
                strTemp = LineInput(Input_file_busu)
                strHaridan_2_State(0, Index_Text) = strTemp
            Next

        Catch e As Exception
            MessageBox.Show(e.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' FileClose with no argument closes every file opened with FileOpen, and it also runs
            ' after the Exit Sub above.
            FileClose()
        End Try
    End Sub

    Private Sub Command2_Click(eventSender As Object, eventArgs As EventArgs) Handles Command2.Click
        System.Windows.Forms.Application.Exit()
    End Sub

    Private Sub Command3_Click(eventSender As Object, eventArgs As EventArgs) Handles Command3.Click
        haridan2.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            ' The dialog result is not checked, so on Cancel the box takes the dialog's current
            ' Color.
            CommonDialog1Color.ShowDialog()
            '表示
            PictureBox1.BackColor = CommonDialog1Color.Color
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If blnCheckState = True Then
                ' Stop breaks into the debugger only when blnCheckState is set.
                Stop
            End If
        End Try
    End Sub

    Private Sub ReadBeamList()

		Dim strTemp As String
		Dim Free_Number As Short
		Dim Index_Number As Integer
        Dim typEachSplit As Object        '分割

        '梁リスト読込
        With CommonDialog1Open
            .Title = "梁データ読込"
            .Filter = "テキスト ファイル|*.txt"
			.RestoreDirectory = False
			.CheckFileExists = True
			.CheckPathExists = True
		End With

		With CommonDialog1Open
			If .ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
		End With

		strBeamFile_Name = CommonDialog1Open.FileName
		' blnLoad stays False unless the whole file is read.
		blnLoad = False

		' This keeps only the placeholder entry and empties the combo, so the old list is dropped
		' even if the new file is rejected.
		ReDim Preserve udtBeam(0)
		Combo6.Items.Clear()

		Try
			Free_Number = FreeFile()
			FileOpen(Free_Number, strBeamFile_Name, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)

			'梁記号
			strTemp = LineInput(Free_Number)
			' The header must be exactly this text; if not, the list stays empty and blnLoad stays
			' False.
			If strTemp <> "梁記号" Then
				FileClose()
				Exit Sub
			End If

			Do Until EOF(Free_Number)
				strTemp = LineInput(Free_Number)
				' Each line holds name, level, width and height, separated by tabs; Option Strict
				' Off lets the text fields convert on assignment. A line with fewer than four
				' fields throws, which leaves the entries read so far in udtBeam but none in the
				' combo.
				typEachSplit = Split(strTemp, vbTab)
				ReDim Preserve udtBeam(UBound(udtBeam) + 1)
                udtBeam(UBound(udtBeam)).strName = typEachSplit(0)
                udtBeam(UBound(udtBeam)).dblLevel = typEachSplit(1)
                udtBeam(UBound(udtBeam)).dblWide = typEachSplit(2)

                udtBeam(UBound(udtBeam)).dblHeight = typEachSplit(3)
            Loop

			' The placeholder udtBeam(0) has no name and is left out, so the combo lines up with
			' udtBeam from index 1.
			For Index_Number = 1 To UBound(udtBeam)
				Combo6.Items.Add(udtBeam(Index_Number).strName)
			Next Index_Number

			Label40.Visible = True
			Combo6.Enabled = True

			' The boxes are emptied and locked, so sizes come only from the selected beam.
			TextBox2.ReadOnly = True
			TextBox2.Text = ""
			TextBox5.ReadOnly = True
			TextBox5.Text = ""
			TextBox7.ReadOnly = True
			TextBox7.Text = ""
			TextBox12.ReadOnly = True
			TextBox12.Text = ""
			TextBox13.ReadOnly = True
			TextBox13.Text = ""
			TextBox19.ReadOnly = True
			TextBox19.Text = ""


			blnLoad = True

		Catch e As Exception
			MessageBox.Show(e.Message, Me.Text)
			If blnCheckState = True Then
				Stop
			End If
		Finally
			FileClose()
		End Try


	End Sub

	Private Sub Command5_Click(eventSender As Object, eventArgs As EventArgs) Handles Command5.Click

		ReadBeamList()

	End Sub

	'クリアの処理
	Private Sub Command6_Click(eventSender As Object, eventArgs As EventArgs) Handles Command6.Click

		Dim ButtonReply As Short

		ButtonReply = MsgBox("梁データをクリアします。宜しいか？。", MsgBoxStyle.YesNo, Me.Text)
		' Yes keeps only the placeholder; No leaves the list and the locked boxes as they are.
		If ButtonReply = MsgBoxResult.Yes Then ReDim Preserve udtBeam(0)
		If ButtonReply = MsgBoxResult.No Then Exit Sub

		' Combo6 keeps its items but is disabled, so they can no longer be selected.
		TextBox2.ReadOnly = False
		TextBox5.ReadOnly = False
		TextBox7.ReadOnly = False
		TextBox12.ReadOnly = False
		TextBox13.ReadOnly = False
		TextBox19.ReadOnly = False
		Combo6.Enabled = False
		Label40.Visible = False


	End Sub
End Class
