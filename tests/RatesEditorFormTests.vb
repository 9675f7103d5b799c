Imports System.IO
Imports System.Reflection
Imports MySql.Data.MySqlClient
Imports Xunit

''' <summary>
''' Runs RatesEditorForm as the program does (Application.Run on a new form, whose Main_Load reads
''' Config.cfg from the working directory) against the stand-in database of stubs/, clicks its
''' controls and reads the rows back. Every test starts from the rows of schema.sql.
''' </summary>
Public Class RatesEditorFormTests

    ''' <summary>
    ''' Box names on the raise tab, in the order of the six steps in AllSteps; there are five names
    ''' because affintytxt feeds both the a_maxvalue and a_needitemcount steps. Fill pairs each name
    ''' with a rate, so entries(3) is textBox2's value.
    ''' </summary>
    Private Const Raise As String = "textBox1,textBox2,textBox3,textBox4,affintytxt"
    Private Const Decrease As String = "exptxt,sptxt,goldtxt,drtxt,Aftxt"
    Private Const FormatError As String = "Input string was not in a correct format."
    Private Const AllSteps As String = "a_exp,a_skill_point,a_prize,a_item_percent_,a_maxvalue,a_needitemcount"

    Private ReadOnly Config As String() = File.ReadAllLines("Config.cfg")

    ''' <summary>
    ''' xUnit builds a new instance for each test, so schema.sql is replayed before every test. The
    ''' row callback is empty because only the statements' effect matters here, not any rows they
    ''' return.
    ''' </summary>
    Sub New()
        Query(File.ReadAllText("schema.sql"), Sub(r)
                                                   End Sub)
    End Sub

    <Fact>
    Sub Start_FillsTheHiddenBoxesFromConfigCfgAndShowsNoBox()
        Dim seen As New List(Of String)
        ' The list returned holds the text of every message box that opened while the form ran, so
        ' an empty list means startup raised no box.
        Dim texts = RunForm(Sub(form)
                                seen.Add(form.Text)
                                seen.Add(CType(form.Controls.Find("tabControl1", True)(0), TabControl).TabPages.Count.ToString())
                                For Each box In {"hosttxt", "usertxt", "passtxt", "dbtxt"}
                                    seen.Add(form.Controls.Find(box, True)(0).Text)
                                Next
                            End Sub)
        Assert.Empty(texts)
        ' The four hidden boxes were read in the same order as Config's first four lines, so the
        ' sequences line up element by element.
        Assert.Equal({"Rates Editor EP4 Version Beta 0.1", "3"}.Concat(Config.Take(4)), seen)
    End Sub

    <Theory>
    <InlineData(0, "button1", "textBox1", "1.5", 1.5, "Exp Rate Has Been Updated ", "a_exp")>
    <InlineData(0, "button2", "textBox2", "1.5", 1.5, "Skill Point Rate Has Been Updated", "a_skill_point")>
    <InlineData(0, "button3", "textBox3", "1.5", 1.5, "Gold Rate Has Been Updated", "a_prize")>
    <InlineData(0, "button4", "textBox4", "1.5", 1.5, "Drop Rate Has Been Updated", "a_item_percent_")>
    <InlineData(0, "button5", "affintytxt", "1.5", 1.5, "Affinity Max Vaule Has Been Increased", "a_maxvalue")>
    <InlineData(0, "button17", "affintytxt", "1.5", 1.5, "Affinity Item/Gold Need Rate Has Been Updated", "a_needitemcount")>
    <InlineData(1, "button10", "exptxt", "2", 0.5, "Exp Rate Has Been Updated ", "a_exp")>
    <InlineData(1, "button9", "sptxt", "2", 0.5, "Skill Point Rate Has Been Updated", "a_skill_point")>
    <InlineData(1, "button8", "goldtxt", "2", 0.5, "Gold Rate Has Been Updated", "a_prize")>
    <InlineData(1, "button7", "drtxt", "2", 0.5, "Drop Rate Has Been Updated", "a_item_percent_")>
    <InlineData(1, "button6", "Aftxt", "2", 0.5, "Affinity Max Vaule Has Been Decreased", "a_maxvalue")>
    <InlineData(1, "button18", "Aftxt", "2", 0.5, "Affinity Item/Gold Need Rate Has Been Decreased", "a_needitemcount")>
    Sub RateButton_ScalesOnlyItsColumnsInEveryRow(tab As Integer, button As String, box As String, rate As String, factor As Double, message As String, columns As String)
        ' The expected rows must be taken before pressing the button, because Rows reads the live
        ' tables. Expect changes the dictionary it is given in place, so a fresh Rows call is
        ' needed afterwards. For example, on the decrease tab with rate "2", a value of 10 is
        ' expected to become 5.
        Dim expected = Expect(Rows(), Function(v) v * factor, columns)
        Assert.Equal({message}, Press(tab, button, box, rate))
        Assert.Equal(expected, Rows())
    End Sub

    <Theory>
    <InlineData(0, "button11", Raise, "1.5", 1.5, "Mass Update Is Finished ")>
    <InlineData(1, "button12", Decrease, "2", 0.5, "Mass Decrease Is Done")>
    Sub MassButton_ScalesAllSixSteps(tab As Integer, button As String, boxes As String, rate As String, factor As Double, message As String)
        Dim expected = Expect(Rows(), Function(v) v * factor, AllSteps)
        Assert.Equal({message}, Press(tab, button, Fill(boxes, rate)))
        Assert.Equal(expected, Rows())
    End Sub

    <Theory>
    <InlineData("button13", "Your Skill's Are Now SP Free ", "", "a_learnSP")>
    <InlineData("button14", "It Has Been Updated", "a_NeedItemIndex", "a_NeedItemCount")>
    <InlineData("button15", "It Has Been Updated", "a_LearnItemIndex", "a_LearnItemCount")>
    <InlineData("button16", "All Skill's Are Now 100% Free Dont Forget to Export Your Skill Lod", "a_NeedItemIndex,a_LearnItemIndex", "a_learnSP,a_NeedItemCount,a_LearnItemCount")>
    Sub FreeSkillButton_SetsItsColumnsInEveryRow(button As String, message As String, toMinusOne As String, toZero As String)
        ' Expect drops empty prefixes, so for button13 the toMinusOne argument "" matches no
        ' column and only a_learnSP is set to 0. The -1 and 0 lambdas ignore the old value.
        Dim expected = Expect(Expect(Rows(), Function(v) -1, toMinusOne), Function(v) 0, toZero)
        Assert.Equal({message}, Press(2, button))
        Assert.Equal(expected, Rows())
    End Sub

    <Theory>
    <InlineData("")>
    <InlineData("1,5")>
    Sub RateBox_EmptyOrWithCommaShowsTheFormatErrorAndChangesNoRow(rate As String)
        Dim expected = Rows()
        Assert.Equal({FormatError}, Press(0, "button1", "textBox1", rate))
        Assert.Equal(expected, Rows())
    End Sub

    <Fact>
    Sub WrongPassword_ShowsTheServersMessageAndChangesNoRow()
        Dim expected = Rows()
        ' Values come in name and value pairs. Typing into passtxt replaces the password that
        ' Main_Load filled in from Config.cfg, so only this run uses the wrong one.
        Dim texts = Press(0, "button1", "textBox1", "2", "passtxt", "wrong")
        ' Assert.Single requires exactly one box. Contains is used because the server's message
        ' carries more text after this prefix.
        Assert.Contains("Access denied for user", Assert.Single(texts))
        Assert.Equal(expected, Rows())
    End Sub

    <Fact>
    Sub DecreaseByZero_ShowsTheServersMessageAndChangesNoRow()
        Dim expected = Rows()
        Assert.Equal({"Division by 0"}, Press(1, "button10", "exptxt", "0"))
        Assert.Equal(expected, Rows())
    End Sub

    <Theory>
    <InlineData(0, "button11", Raise, "1.5", 1.5, "Mass Update Is Finished ")>
    <InlineData(1, "button12", Decrease, "2", 0.5, "Mass Decrease Is Done")>
    Sub MassButton_BadBoxStopsOnlyItsOwnStep(tab As Integer, button As String, boxes As String, rate As String, factor As Double, message As String)
        ' Removing "a_skill_point," leaves five prefixes: the skill-point step is the one whose
        ' box gets the bad value below.
        Dim expected = Expect(Rows(), Function(v) v * factor, AllSteps.Replace("a_skill_point,", ""))
        Dim entries = Fill(boxes, rate)
        ' Index 3 is the value paired with the second box name (textBox2 or sptxt), so only that
        ' step is fed "1,5".
        entries(3) = "1,5"
        ' The format error comes before the completion message, so the remaining steps still ran
        ' after the failed one.
        Assert.Equal({FormatError, message}, Press(tab, button, entries))
        Assert.Equal(expected, Rows())
    End Sub

    <Fact>
    Sub ConnectionLabel_SpeaksOnlyWhenTheConnectionFails()
        ' With the configured password, clicking the status label raises no box at all.
        Assert.Empty(Press(0, "MySqlConnectionStatus"))
        Assert.Contains("Access denied for user", Assert.Single(Press(0, "MySqlConnectionStatus", "passtxt", "wrong")))
    End Sub

    ''' <summary>Runs a new form until act has run on it, closing each message box as it opens; returns their texts.</summary>
    Private Function RunForm(act As Action(Of Form)) As List(Of String)
        Dim texts As New List(Of String)
        Dim form As New RatesEditorForm()
        ' Exit For closes at most one box per idle pass, since closing a form changes
        ' Application.OpenForms mid-loop. The next Idle event picks up any box still open.
        Dim closeBoxes As EventHandler =
            Sub(sender, e)
                For Each open As Form In Application.OpenForms
                    If open IsNot form Then
                        ' Mono's message box keeps its text in this private field.
                        texts.Add(CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)))
                        open.Close()
                        Exit For
                    End If
                Next
            End Sub
        AddHandler Application.Idle, closeBoxes
        ' Shown is raised after Main_Load has run and the form is displayed. Closing the form
        ' right after act ends Application.Run, which lets RunForm return.
        AddHandler form.Shown, Sub(sender, e)
                                   act(form)
                                   form.Close()
                               End Sub
        Try
            Application.Run(form)
        Finally
            ' Application.Idle is static, so without this removal the handler would outlive the
            ' run and keep adding to an old list during later tests.
            RemoveHandler Application.Idle, closeBoxes
        End Try
        Return texts
    End Function

    ''' <summary>Selects the tab, types each value into the box named before it, then clicks the button or status label.</summary>
    Private Function Press(tab As Integer, button As String, ParamArray boxesAndValues As String()) As List(Of String)
        Return RunForm(Sub(form)
                           CType(form.Controls.Find("tabControl1", True)(0), TabControl).SelectedIndex = tab
                           ' Steps through name and value pairs. An odd count would index past the
                           ' end on the last name.
                           For i = 0 To boxesAndValues.Length - 1 Step 2
                               form.Controls.Find(boxesAndValues(i), True)(0).Text = boxesAndValues(i + 1)
                           Next
                           ' ToolStripItems are not Controls, so Controls.Find cannot return them.
                           ' A name it does not find is looked up among statusStrip1's items
                           ' instead.
                           Dim found = form.Controls.Find(button, True)
                           If found.Length > 0 Then
                               CType(found(0), Button).PerformClick()
                           Else
                               CType(form.Controls.Find("statusStrip1", True)(0), StatusStrip).Items(button).PerformClick()
                           End If
                       End Sub)
    End Function

    Private Shared Function Fill(boxes As String, rate As String) As String()
        ' For example, boxes "a,b" with rate "2" gives {"a", "2", "b", "2"}, the pair layout Press
        ' expects.
        Return boxes.Split(","c).SelectMany(Function(box) {box, rate}).ToArray()
    End Function

    ''' <summary>Every column of the three tables, keyed by name, its values in row order.</summary>
    Private Function Rows() As Dictionary(Of String, List(Of Double))
        Dim result As New Dictionary(Of String, List(Of Double))
        ' Columns are keyed only by name, so a name that appears in more than one table collects
        ' its values in one list, in table order and then in a_index order.
        For Each table In {"t_npc", "t_affinity", "t_skillLevel"}
            Query("SELECT * FROM " & table & " ORDER BY a_index", Sub(r)
                                                                    For c = 0 To r.FieldCount - 1
                                                                        If Not result.ContainsKey(r.GetName(c)) Then result(r.GetName(c)) = New List(Of Double)
                                                                        result(r.GetName(c)).Add(Convert.ToDouble(r(c)))
                                                                    Next
                                                                End Sub)
        Next
        Return result
    End Function

    ''' <summary>Applies change to every column whose name starts with one of the comma-separated prefixes.</summary>
    Private Shared Function Expect(rows As Dictionary(Of String, List(Of Double)), change As Func(Of Double, Double), prefixes As String) As Dictionary(Of String, List(Of Double))
        ' The keys are copied first because assigning rows(name) inside a loop over rows.Keys
        ' would change the collection being enumerated.
        For Each name In rows.Keys.ToList()
            ' Prefix matching means one entry such as a_item_percent_ covers every column that
            ' starts with it. The comparison is ordinal, so case matters.
            If prefixes.Split({","c}, StringSplitOptions.RemoveEmptyEntries).Any(Function(p) name.StartsWith(p, StringComparison.Ordinal)) Then
                rows(name) = rows(name).Select(change).ToList()
            End If
        Next
        Return rows
    End Function

    Private Sub Query(sql As String, onRow As Action(Of MySqlDataReader))
        ' Each call opens and disposes its own connection, so queries from the constructor, Rows
        ' and each test share no session state.
        Using connection As New MySqlConnection("server=" & Config(0) & ";User id=" & Config(1) & ";Password=" & Config(2) & ";database=" & Config(3))
            connection.Open()
            Using reader = New MySqlCommand(sql, connection).ExecuteReader()
                While reader.Read()
                    onRow(reader)
                End While
            End Using
        End Using
    End Sub

End Class
