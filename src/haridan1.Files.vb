' Reads the form's saved settings back from a file with one value per line, and writes three
' built-up text buffers to a temporary file; both use the VB file-number API. Data_Read reads
' lines in one fixed order, so any change to the saved layout must be matched here line for line.
' Both routines show failures in a message box, stop in the debugger when
' Working_Array.blnCheckState is set, and close their files in Finally.
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class haridan1
    Inherits System.Windows.Forms.Form

    Public Sub Data_Read()

        Try
            Dim Buf As String

            Dim i As Short
            Dim ff As Integer

            ff = FreeFile()

            ' The file name is joined straight onto strOutPutFoldName, so the folder string must
            ' already end with a separator.
            FileOpen(ff, Working_Array.strOutPutFoldName & "haridan.dat", OpenMode.Input)

            Buf = LineInput(ff)

            ' If the first line lacks the marker text, the file is ignored and the form keeps its
            ' current values.
            If InStr(Buf, "梁断面作図") = 0 Then
                FileClose()
                Exit Sub
            End If

            For i = 0 To 20
                Buf = LineInput(ff)
                Textbox(i).Text = Buf
            Next

            For i = 0 To 18
                Buf = LineInput(ff)
                Check1(i).CheckState = CInt(Buf)
            Next

            Buf = LineInput(ff)
            Combo1.SelectedIndex = CInt(Buf)
            Buf = LineInput(ff)
            Combo2.SelectedIndex = CInt(Buf)
            Buf = LineInput(ff)
            Combo3.SelectedIndex = CInt(Buf)

            Buf = LineInput(ff)
            ComboBox40.SelectedIndex = CInt(Buf)
            Buf = LineInput(ff)
            ComboBox50.SelectedIndex = CInt(Buf)
            Buf = LineInput(ff)
            ComboBox41.SelectedIndex = CInt(Buf)
            Buf = LineInput(ff)
            ComboBox51.SelectedIndex = CInt(Buf)
            Buf = LineInput(ff)
            ComboBox42.SelectedIndex = CInt(Buf)
            Buf = LineInput(ff)
            ComboBox52.SelectedIndex = CInt(Buf)
            Buf = LineInput(ff)
            ComboBox43.SelectedIndex = CInt(Buf)
            Buf = LineInput(ff)
            ComboBox53.SelectedIndex = CInt(Buf)

            ' Setting Check2 can raise CheckedChanged, which turns the picture silver, so the
            ' saved colour must be applied after this line.
            Buf = LineInput(ff)
            Check2.CheckState = CInt(Buf)
            Buf = LineInput(ff)

            ' A bare hex value such as FF0000 gets a leading # for FromHtml, while anything else,
            ' such as a colour name, is passed as it is.
            If IsHex(Buf) Then
                PictureBox1.BackColor = System.Drawing.ColorTranslator.FromHtml("#" & Buf)
            Else
                PictureBox1.BackColor = System.Drawing.ColorTranslator.FromHtml(Buf)
            End If

            For i = 21 To 26
                Buf = LineInput(ff)
                Textbox(i).Text = Buf
            Next
            Buf = LineInput(ff)
            strBeamFile_Name = Buf

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If Working_Array.blnCheckState Then
                Stop
            End If
        Finally
            FileClose()
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when the text parses in base 16, e.g. "1A" gives 26; only a FormatException
    ''' gives False.
    ''' </summary>
    Private Function IsHex(ByVal strString As String) As Boolean

        Try
            Convert.ToInt32(strString, 16)
            IsHex = True
        Catch ex As FormatException
            IsHex = False
        End Try

    End Function

    Sub All_Write_Data()
        Dim nf1 As Integer
        Try
            'ファイルを開く
            nf1 = FreeFile()
            ' Each call overwrites temp.txt, and Print adds no line break of its own, so the three
            ' buffers follow one another directly.
            FileOpen(nf1, Working_Array.strFileName & "temp.txt", OpenMode.Output)

            'データを保存
            Print(nf1, Write_Data_Sen.ToString)
            Print(nf1, Write_Data_Ten.ToString)
            Print(nf1, Write_Data_Moji.ToString)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If Working_Array.blnCheckState Then
                Stop
            End If
        Finally
            FileClose()
        End Try
    End Sub

    Private Sub Check2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check2.CheckedChanged
        PictureBox1.BackColor = System.Drawing.Color.Silver
    End Sub
End Class
