' The forms share the modules' variables and one registry key, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' xUnit builds a new instance for each test, so the constructor and Dispose bracket every test
''' with a fresh folder and no registry record.
''' </summary>
Public Class Setup_Tests
    Implements IDisposable

    Private ReadOnly Work_Dir As String = Path.Combine(Path.GetTempPath(), "friend-setup-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Watches As New List(Of Timer)
    ''' <summary>
    ''' These fields are written from timer ticks on the UI thread and read after the message loop
    ''' returns.
    ''' </summary>
    Private Summary As String
    Private Summary_Fits As Boolean
    Private Timed_Out As Boolean

    Public Sub New()
        Directory.CreateDirectory(Work_Dir)
        ' The main window creates its Image and Expand folders relative to the current folder,
        ' which the first test checks under Work_Dir.
        Directory.SetCurrentDirectory(Work_Dir)
        ' With no key present, the registry read reports SETUP unless a test saves a record first.
        Delete_Record()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The timers are disposed first so no tick runs against forms or globals during teardown.
        Watches.ForEach(Sub(Watch) Watch.Dispose())
        Delete_Record()
        ' Windows refuses to delete the process's current folder, so the test moves out of it
        ' before deleting.
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(Work_Dir, True)
    End Sub

    Private Shared Sub Delete_Record()
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(dcProgram_Registry_Key, False)
    End Sub

    Private Shared Sub Save_Record(Option_00 As Integer, Option_59 As Integer)
        ' Writes just enough for a SETUP END start: Reg_Version plus the two options that the
        ' tests vary. Every other option then reads as 0.
        Using Reg_Key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(dcProgram_Registry_Key)
            Reg_Key.SetValue("Reg_Version", dcProgram_Version)
            Reg_Key.SetValue("Option_Select_00", Option_00)
            Reg_Key.SetValue("Option_Select_59", Option_59)
        End Using
    End Sub

    Private Shared Function Saved(Name As String) As Object
        Using Reg_Key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(dcProgram_Registry_Key)
            ' Nothing comes back both when the key is missing and when the value is missing.
            Return Reg_Key?.GetValue(Name)
        End Using
    End Function

    ' The main window after its Load, as the program starts it.
    Private Shared Function Open_Main() As Friend_Setup_Main_Form
        Dim Main_Form As New Friend_Setup_Main_Form
        ' Show raises Load synchronously, so the labels, position, folders and registry status are
        ' already set when this returns.
        Main_Form.Show()
        Return Main_Form
    End Function

    Private Shared ReadOnly Property Setup_Form As Friend_SetUp_Form
        Get
            ' This is the VB default instance. It is the same object the main window opens, and a
            ' new one is created once the previous instance is disposed.
            Return Friend_of_Shortcut_setup.My.MyProject.Forms.Friend_SetUp_Form
        End Get
    End Property

    ' Once Form shows, posts Act to its message loop. Each summary dialog that opens is read and
    ' closed with OK. After ten seconds every form is closed and the test fails.
    Private Sub Watch(Form As Form, Act As Action)
        ' Acted makes Act post only once, even though the timer keeps ticking.
        Dim Acted = False, Started = Date.Now
        ' A Windows Forms timer ticks on the UI thread, and only while a message loop pumps, such
        ' as Application.Run or ShowDialog.
        Dim Watch_Timer As New Timer With {.Interval = 50}
        AddHandler Watch_Timer.Tick,
            Sub()
                If Not Acted AndAlso Form.Visible Then
                    Acted = True
                    ' BeginInvoke queues Act instead of running it inside the tick. A modal dialog
                    ' that Act opens then runs its own loop, while this timer keeps ticking and
                    ' can close the summary.
                    Form.BeginInvoke(Act)
                End If
                Dim Ok_Form = Application.OpenForms.OfType(Of Friend_Message_OK_Form)().FirstOrDefault()
                If Ok_Form IsNot Nothing AndAlso Ok_Form.Visible Then
                    Summary = Ok_Form.Friend_Message_OK_Label.Text
                    ' True when the label's bounds lie wholly inside the client area, which checks
                    ' the resizing done in the summary dialog's Load.
                    Summary_Fits = Ok_Form.ClientRectangle.Contains(Ok_Form.Friend_Message_OK_Label.Bounds)
                    Ok_Form.Friend_Message_OK_Button.PerformClick()
                End If
                If (Date.Now - Started).TotalSeconds > 10 Then
                    Timed_Out = True
                    ' ToList copies the collection first, because closing forms changes OpenForms
                    ' while it is being enumerated.
                    Application.OpenForms.Cast(Of Form)().ToList().ForEach(Sub(Open_Form) Open_Form.Close())
                End If
            End Sub
        Watches.Add(Watch_Timer)
        Watch_Timer.Start()
    End Sub

    Private Shared Function Msg_Timer(Form As Friend_SetUp_Form) As Timer
        ' Reads the dialog's private timer field by name through reflection, so renaming that
        ' field breaks these tests.
        Return GetType(Friend_SetUp_Form).GetField("_Setup_MSG_Timer", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Form)
    End Function

    ' Labels, centring, folders, and the licence gate from the saved record.
    <Theory>
    <InlineData(False, 0, 0, False)>
    <InlineData(True, 1, 1, True)>
    <InlineData(True, 1, 0, False)>
    Public Sub Start_fills_the_window_and_gates_Install_by_the_saved_record(Record As Boolean, Option_00 As Integer, Option_59 As Integer, Install As Boolean)
        If Record Then Save_Record(Option_00, Option_59)

        Using Main_Form = Open_Main()
            Assert.Equal("［Friend of Shortcut］ Setup Version " & dcProgram_Version & " - " & dcProgram_Revision &
                         " ( " & dcProgram_key_Version & " - " & dcProgram_key_Number & " ) ", Main_Form.Friend_Main_Version_Label.Text)
            Assert.Equal(dcProgram_Copyright & "  " & dcProgram_Mail, Main_Form.Friend_Main_Copyright_Label.Text)
            ' Centring uses integer halves. For example, a 1040-high working area and a 400-high
            ' window give Top 520 - 200 = 320.
            Assert.Equal(Screen.PrimaryScreen.WorkingArea.Height \ 2 - Main_Form.Height \ 2, Main_Form.Top)
            Assert.Equal(Screen.PrimaryScreen.WorkingArea.Width \ 2 - Main_Form.Width \ 2, Main_Form.Left)
            Assert.True(Directory.Exists(Path.Combine(Work_Dir, "Image")))
            Assert.True(Directory.Exists(Path.Combine(Work_Dir, "Expand")))

            Assert.Equal(If(Record, "SETUP END", "SETUP"), dcProgram_key_Status)
            ' Install is enabled only for the row whose saved record has both options at 1. A
            ' record with option 59 at 0 leaves it disabled, the same as no record.
            Assert.Equal(Install, Main_Form.Friend_Install_Button.Enabled)
            If Install Then
                Assert.Equal(Color.White, Main_Form.Friend_Main_Msg_Label.ForeColor)
            Else
                Assert.Equal("[注] 一般ユーザライセンスのセットアップから実行して下さい。", Main_Form.Friend_Main_Msg_Label.Text)
                Assert.Equal(Color.Red, Main_Form.Friend_Main_Msg_Label.ForeColor)
            End If
        End Using
    End Sub

    <Fact>
    Public Sub Cancel_on_the_main_window_ends_the_program()
        Dim Main_Form As New Friend_Setup_Main_Form
        ' Watch is set up before Run, so its timer starts ticking as soon as the loop pumps and
        ' the window becomes visible.
        Watch(Main_Form, Sub() Main_Form.Friend_Cancel_Button.PerformClick())

        ' Run returns when the main window closes. The timeout also ends it, by closing every
        ' form.
        Application.Run(Main_Form)

        Assert.False(Timed_Out)
        Assert.False(Main_Form.Visible)
    End Sub

    <Fact>
    Public Sub Install_opens_the_setup_dialog_and_the_program_ends_when_it_closes()
        Save_Record(1, 1)
        Dim Main_Form As New Friend_Setup_Main_Form
        Dim Dialog = Setup_Form
        Dim Was_Modal = False, Main_Bounds As Rectangle
        Watch(Main_Form, Sub() Main_Form.Friend_Install_Button.PerformClick())
        Watch(Dialog, Sub()
                          Was_Modal = Dialog.Modal
                          Main_Bounds = Main_Form.Bounds
                          Dialog.Close()
                      End Sub)

        Application.Run(Main_Form)

        Assert.False(Timed_Out)
        Assert.True(Was_Modal)
        ' While the dialog is open, the main window sits at 0, 0 with a 10-by-10 size.
        Assert.Equal(New Rectangle(0, 0, 10, 10), Main_Bounds)
        Assert.False(Main_Form.Visible)
    End Sub

    <Fact>
    Public Sub Setup_dialog_opens_with_its_labels_and_three_empty_masked_boxes()
        ' Loading the main window fills the shared globals that the dialog reads, such as the
        ' version title.
        Open_Main().Dispose()
        Using Dialog = Setup_Form
            Dialog.Show()
            Assert.Equal(dcProgram_Msg_Title, Dialog.Setup_Version_Label.Text)
            Assert.Equal(dcProgram_Copyright & "  " & dcProgram_Mail, Dialog.Setup_Copyright_Label.Text)
            For Each Box In {Dialog.Setup_Password_Textbox_000, Dialog.Setup_Password_Textbox_001, Dialog.Setup_Password_Textbox_002}
                Assert.Equal("*"c, Box.PasswordChar)
                Assert.Equal("", Box.Text)
            Next
        End Using
    End Sub

    ' No typed number matches the licence tables, not even three empty boxes.
    <Theory>
    <InlineData("1234", "5678", "999999")>
    <InlineData("", "", "")>
    Public Sub Register_with_a_number_that_does_not_match_clears_the_boxes_and_stays_open(Part_0 As String, Part_1 As String, Part_2 As String)
        Open_Main().Dispose()
        Using Dialog = Setup_Form
            Dialog.Show()
            Dialog.Setup_Password_Textbox_000.Text = Part_0
            Dialog.Setup_Password_Textbox_001.Text = Part_1
            Dialog.Setup_Password_Textbox_002.Text = Part_2

            Dialog.Setup_登録_Button.PerformClick()

            Assert.Equal("PASSWORD", dcProgram_key_Status)
            Assert.Equal("", Dialog.Setup_Password_Textbox_000.Text & Dialog.Setup_Password_Textbox_001.Text & Dialog.Setup_Password_Textbox_002.Text)
            ' The message timer stays off and no Reg_Version is written, so the dialog stays open
            ' for another try.
            Assert.False(Msg_Timer(Dialog).Enabled)
            Assert.True(Dialog.Visible)
            Assert.Null(Saved("Reg_Version"))
        End Using
    End Sub

    Private Shared Function Expected_Option_15() As Integer
        Dim Height = Screen.PrimaryScreen.WorkingArea.Height
        ' The thresholds are 68 * 15 + 10 = 1030 pixels and 68 * 12 + 10 = 826 pixels of
        ' working-area height.
        Return If(Height >= 68 * 15 + 10, 2, If(Height >= 68 * 12 + 10, 1, 0))
    End Function

    ' The test begins behind the licence check, with the state that a match sets.
    <Fact>
    Public Sub Approval_shows_the_summary_then_saves_the_record_and_closes()
        Open_Main().Dispose()
        Dim Dialog = Setup_Form
        Watch(Dialog, Sub()
                          dcProgram_key_Status = "承認"
                          dtOption_Select_00 = 1
                          dtOption_Select_16 = 1
                          dtOption_Select_59 = 1
                          ' Starting the dialog's message timer at 1000 ms drives what follows a
                          ' match: the summary, the save and the close, as the asserts show.
                          Msg_Timer(Dialog).Interval = 1000
                          Msg_Timer(Dialog).Enabled = True
                      End Sub)

        Dialog.ShowDialog()

        Assert.False(Timed_Out)
        Assert.Contains("ライセンス　　: 拡張ユーザ", Summary)
        Assert.True(Dialog.IsDisposed)
        Assert.Equal(dcProgram_Version, CStr(Saved("Reg_Version")))
        ' Options 00, 16 and 59 come from the state set above. Option 07 is saved as 68, and
        ' option 15 follows the screen height.
        Assert.Equal({1, 1, 1, 68, Expected_Option_15()}, {"00", "16", "59", "07", "15"}.Select(Function(No) CInt(Saved("Option_Select_" & No))))
        Using Next_Start = Open_Main()
            Assert.True(Next_Start.Friend_Install_Button.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Trial_shows_the_summary_then_saves_an_unlicensed_record_read_back_on_the_next_start()
        Open_Main().Dispose()
        Dim Dialog = Setup_Form
        Dim Hidden = False
        Watch(Dialog, Sub()
                          Dialog.Setup_試用_Button.PerformClick()
                          ' Read straight after the click: the trial path makes the dialog
                          ' transparent before its summary appears.
                          Hidden = Dialog.Opacity = 0
                      End Sub)

        Dialog.ShowDialog()

        Assert.False(Timed_Out)
        Assert.True(Hidden)
        Assert.Contains("試用のため一部の機能が制限されます。", Summary)
        Assert.True(Dialog.IsDisposed)
        Assert.Equal({0, 0, 0, 68, Expected_Option_15()}, {"00", "16", "59", "07", "15"}.Select(Function(No) CInt(Saved("Option_Select_" & No))))
        Using Next_Start = Open_Main()
            Assert.Equal("SETUP END", dcProgram_key_Status)
            Assert.Equal(68, dtOption_Select_07)
            ' A trial record has option 00 at 0, so the next start keeps Install disabled.
            Assert.False(Next_Start.Friend_Install_Button.Enabled)
        End Using
    End Sub

    ' The cancel summary reaches the summary dialog whole, OK closes it, nothing is saved.
    <Fact>
    Public Sub Cancel_shows_the_whole_summary_until_OK_then_closes_without_saving()
        Open_Main().Dispose()
        Dim Dialog = Setup_Form
        Watch(Dialog, Sub() Dialog.Setup_キャンセル_Button.PerformClick())

        Dialog.ShowDialog()

        Assert.False(Timed_Out)
        Assert.Equal(dsMsgDialog_Msg, Summary)
        Assert.Contains("コンピュータ　: " & Environment.MachineName, Summary)
        Assert.Contains("ご利用ユーザ　: " & Environment.UserName, Summary)
        ' Checks the OK dialog's resizing, so that a long summary is not cut off.
        Assert.True(Summary_Fits)
        Assert.True(Dialog.IsDisposed)
        ' Neither the version nor the options are written when the dialog is cancelled.
        Assert.Null(Saved("Reg_Version"))
        Assert.Null(Saved("Option_Select_00"))
    End Sub

End Class
