Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program as Jw_cad starts it: a fresh folder holding jwc_temp.txt (the Jw_cad stand-in's
''' sample: base point 1000, 500, scale 50, text type 3) and the shipped haridan.dat and
''' haridan2.dat, Jw_cad's settings in the registry, and haridan1 opened there. Message boxes and
''' dialogs are answered as a user would, by the replies a test queues.
''' </summary>
Friend Class Session
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "haridan-" & Guid.NewGuid().ToString("N"))
    ''' <summary>The text of each message box answered, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    Public Form As haridan1
    Private ReadOnly Replies As New Queue(Of Action(Of Form))
    Private ReadOnly Answered As New HashSet(Of Form)
    Private WithEvents Clock As New System.Windows.Forms.Timer With {.Interval = 50}

    ''' <summary>Runs a test's steps on a UI thread of their own, so that no form, timer or quit outlives them.</summary>
    Public Shared Sub Run(ByVal Steps As Action(Of Session), Optional ByVal ShowComma As Integer = 1)
        Dim Failure As ExceptionDispatchInfo = Nothing
        Dim UiThread As New Thread(Sub()
                                       Dim Current As Session = Nothing
                                       Try
                                           Current = New Session(ShowComma)
                                           Steps(Current)
                                       Catch ex As Exception
                                           Failure = ExceptionDispatchInfo.Capture(ex)
                                       Finally
                                           If Current IsNot Nothing Then Current.Clock.Dispose()
                                           For Each Left As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                               Left.Dispose()
                                           Next
                                       End Try
                                   End Sub)
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.Start()
        UiThread.Join()
        If Failure IsNot Nothing Then Failure.Throw()
    End Sub

    Private Sub New(ByVal ShowComma As Integer)
        Directory.CreateDirectory(Folder)
        For Each Name As String In {"jwc_temp.txt", "haridan.dat", "haridan2.dat"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Name), Path.Combine(Folder, Name))
        Next
        Environment.CurrentDirectory = Folder
        SetJwCadSettings(ShowComma)
        Clock.Start()
    End Sub

    ''' <summary>Jw_cad's dimension and colour settings, as the stand-in's start script sets them.</summary>
    Public Shared Sub SetJwCadSettings(ByVal ShowComma As Integer)
        Using Key As RegistryKey = Registry.CurrentUser.CreateSubKey(GetJwwRegistSunpo.strJwwKey)
            Key.SetValue("SENColor", 1)
            Key.SetValue("HIKIDASHIColor", 1)
            Key.SetValue("TENColor", 2)
            Key.SetValue("MOJINO", 3)
            Key.SetValue("ShowComma", ShowComma)
            Key.SetValue("TSUKIDASHI", "2")
            Key.SetValue("HANARE", "1")
            Key.SetValue("Font", "ＭＳ ゴシック")
            Key.SetValue("Color00", &HFFFFFF)
            Key.SetValue("Color01", &HFF8000)
        End Using
    End Sub

    ''' <summary>Opens the main form; the slab is made wide enough that 作図 asks nothing.</summary>
    Public Function Open(Optional ByVal WideSlab As Boolean = True) As haridan1
        Form = New haridan1
        Form.Show()
        If WideSlab Then Form.TextBox1.Text = "400"
        Return Form
    End Function

    ''' <summary>
    ''' Answers the next dialog that opens (the topmost): Reply gets its form. A dialog that no reply
    ''' waits for is cancelled, so that a test fails instead of waiting.
    ''' </summary>
    Public Sub Answer(ByVal Reply As Action(Of Form))
        Replies.Enqueue(Reply)
    End Sub

    Public Sub Answer(ByVal Result As DialogResult)
        Answer(Sub(Dialog) Dialog.DialogResult = Result)
    End Sub

    Private Sub Clock_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Clock.Tick
        ' Mono shows a file dialog's one form each time, so a closed dialog is answered anew when shown again
        Answered.RemoveWhere(Function(d) Not d.Visible)
        For Each Dialog As Form In Application.OpenForms.Cast(Of Form)().Reverse()
            If Dialog.Modal AndAlso Dialog.Visible AndAlso Answered.Add(Dialog) Then
                Dim Text = Dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                If Text IsNot Nothing Then Messages.Add(CStr(Text.GetValue(Dialog)))
                ' answered after this tick, so that a dialog the answer opens is answered in turn
                Dim Reply As Action(Of Form) = If(Replies.Count > 0, Replies.Dequeue(), Sub(d) d.DialogResult = DialogResult.Cancel)
                Dialog.BeginInvoke(Reply, Dialog)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>The lines of temp.txt, the drawing Jw_cad reads back; Nothing when none was written.</summary>
    Public Function Drawing() As String()
        If Not File.Exists(Path.Combine(Folder, "temp.txt")) Then Return Nothing
        Return File.ReadAllLines(Path.Combine(Folder, "temp.txt"))
    End Function

    ''' <summary>The numbers of the "cs" or "ch" line that writes Text: position and direction.</summary>
    Public Function Label(ByVal Text As String) As Double()
        Dim Line As String = Drawing().Single(Function(l) l.StartsWith("c") AndAlso l.EndsWith("""" & Text))
        Return Numbers(Line.Substring(3, Line.IndexOf(""""c) - 3))
    End Function

    Public Shared Function Numbers(ByVal Line As String) As Double()
        Return Line.Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(n) Double.Parse(n)).ToArray()
    End Function

    ''' <summary>Asserts each number within a millionth of the one worked out by hand.</summary>
    Public Shared Sub Near(ByVal Expected As Double(), ByVal Actual As Double())
        Assert.Equal(Expected.Length, Actual.Length)
        For i As Integer = 0 To Expected.Length - 1
            Assert.Equal(Expected(i), Actual(i), 6)
        Next
    End Sub
End Class
