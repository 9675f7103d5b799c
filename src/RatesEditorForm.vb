' Scales and resets game values stored in a MySQL database by running bulk UPDATE statements
' against the t_npc, t_affinity and t_skillLevel tables. Main_Load fills four connection text
' boxes from Config.cfg. Every click handler then builds a connection string from those boxes,
' puts a new connection in the shared MySqlConnection field, opens it, runs its statement and
' closes it again. Rate handlers parse a number from their own text box with the invariant culture
' and multiply or divide a column in every row by it through the @rate parameter. The skill
' handlers set learning costs and item requirements to fixed values instead. Because the rate
' changes act on the stored values, repeated clicks compound: two clicks at rate 2 turn 100 into
' 400.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Globalization
Imports System.IO


''' <summary>
''' Window whose handlers share one connection field and the four connection boxes. Every Try block
''' ends with the connection closed, either right after its statement or in its Catch, and no
''' handler reads any row back. Increase handlers take their rates from TextBox1 to TextBox4 and
''' affintytxt, and decrease handlers take theirs from exptxt, sptxt, goldtxt, drtxt and Aftxt, so
''' the two directions never share an input box.
''' </summary>
Public Class RatesEditorForm

    ''' <summary>
    ''' Replaced with a new instance at the start of every Try block, so it only ever refers to the
    ''' connection of the block that is running. The Catch blocks depend on this to close exactly
    ''' that connection. Closing an ADO.NET connection that never opened does nothing, so the Catch
    ''' is harmless when Open itself was the call that failed.
    ''' </summary>
    Private MySqlConnection As MySqlConnection

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        'MySql Code here
        Dim SqlCon As New MySqlConnection
        Dim SqlCmd As New MySqlCommand

    End Sub


    ''' <summary>
    ''' Multiplies a_exp in every t_npc row by the number typed in TextBox1. With rate 2 a row
    ''' holding 150 becomes 300, and with rate 0.5 it becomes 75. The change is written straight to
    ''' the server, and only a later decrease with the same rate brings the values back.
    ''' </summary>
    Private Sub button1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            ' Values are used in the order host, user id, password, database. The four boxes sit in
            ' groupBox1, which is set not visible, so in practice they hold only what Main_Load
            ' read from Config.cfg.
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            ' Throws when the host, credentials or database name are wrong. Control then jumps to
            ' the Catch, which shows the server's message, and no UPDATE is sent.
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            ' With no WHERE clause every row of t_npc is scaled. If a_exp is an integer column,
            ' MySQL stores the double product rounded to a whole number. A fractional rate
            ' followed by a division with the same rate can therefore differ slightly from the
            ' starting value.
            Dim sql As String = "UPDATE t_npc SET a_exp = a_exp * @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            ' NumberStyles.Float allows surrounding spaces, a leading sign, a decimal point and an
            ' exponent, but no thousands separator. The invariant culture makes the point the only
            ' decimal mark, so "1.5" and "15e-1" both give 1.5. "1,5" or an empty box throws
            ' FormatException, which the Catch reports before any row is touched. A rate of 0 sets
            ' every a_exp to 0, and a negative rate flips the sign of every value.
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(TextBox1.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            ' Reached only when ExecuteReader returned without an exception. The number of
            ' affected rows is not reported.
            MsgBox("Exp Rate Has Been Updated ")
            MySqlConnection.Close()
            R.Close()


        Catch ex As Exception
            ' Reached when Open, Double.Parse or the statement threw. The connection currently in
            ' the field is closed and the exception's message is shown, and the handler ends
            ' without retrying.
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as button1_Click, applied to a_skill_point with the rate from TextBox2. Rate 3 on
    ''' a row holding 40 stores 120.
    ''' </summary>
    Private Sub button2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()


            ' Every t_npc row is affected. A rate of 1 leaves the values unchanged but still
            ' rewrites the whole column.
            Dim sql As String = "UPDATE t_npc SET a_skill_point = a_skill_point * @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            ' TextBox2 is also read by the skill-point step of button11_Click, so one value in
            ' this box drives both the single and the mass update.
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(TextBox2.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MsgBox("Skill Point Rate Has Been Updated")
            MySqlConnection.Close()
            R.Close()


        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as button1_Click, applied to a_prize with the rate from TextBox3. Rate 1.25 on a
    ''' row holding 200 stores 250.
    ''' </summary>
    Private Sub button3_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()


            ' Scales the stored prize of every NPC row. If a_prize is an integer column,
            ' fractional products are rounded on store.
            Dim sql As String = "UPDATE t_npc SET a_prize = a_prize * @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            ' TextBox3 is shared with the a_prize step of button11_Click.
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(TextBox3.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MsgBox("Gold Rate Has Been Updated")
            MySqlConnection.Close()
            R.Close()


        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Scales all twenty drop columns, a_item_percent_0 through a_item_percent_19, of every t_npc
    ''' row by the rate in TextBox4.
    ''' </summary>
    Private Sub button4_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            MySqlConnection.Close()
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            ' Twenty UPDATE statements in one command text, separated by semicolons, all referring
            ' to the same @rate. One parameter value therefore scales every column. With rate 2, a
            ' row whose a_item_percent_0 is 10 and a_item_percent_19 is 5 ends with 20 and 10.
            ' Adding or removing a column means editing this string and its mirror copies in
            ' button7_Click, button11_Click and button12_Click.
            Dim sql As String = "UPDATE t_npc SET a_item_percent_0 = a_item_percent_0 * @rate;UPDATE t_npc SET a_item_percent_1 = a_item_percent_1 * @rate;UPDATE t_npc SET a_item_percent_2 = a_item_percent_2 * @rate;UPDATE t_npc SET a_item_percent_3 = a_item_percent_3 * @rate;UPDATE t_npc SET a_item_percent_4 = a_item_percent_4 * @rate;UPDATE t_npc SET a_item_percent_5 = a_item_percent_5 * @rate;UPDATE t_npc SET a_item_percent_6 = a_item_percent_6 * @rate;UPDATE t_npc SET a_item_percent_7 = a_item_percent_7 * @rate;UPDATE t_npc SET a_item_percent_8 = a_item_percent_8 * @rate;UPDATE t_npc SET a_item_percent_9 = a_item_percent_9 * @rate;UPDATE t_npc SET a_item_percent_10 = a_item_percent_10 * @rate;UPDATE t_npc SET a_item_percent_11 = a_item_percent_11 * @rate;UPDATE t_npc SET a_item_percent_12 = a_item_percent_12 * @rate;UPDATE t_npc SET a_item_percent_13 = a_item_percent_13 * @rate;UPDATE t_npc SET a_item_percent_14 = a_item_percent_14 * @rate;UPDATE t_npc SET a_item_percent_15 = a_item_percent_15 * @rate;UPDATE t_npc SET a_item_percent_16 = a_item_percent_16 * @rate;UPDATE t_npc SET a_item_percent_17 = a_item_percent_17 * @rate;UPDATE t_npc SET a_item_percent_18 = a_item_percent_18 * @rate;UPDATE t_npc SET a_item_percent_19 = a_item_percent_19 * @rate;"

            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            ' Parsed once and bound once, then used by all twenty statements. A bad value stops
            ' the whole batch before any column changes.
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(TextBox4.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MsgBox("Drop Rate Has Been Updated")
            MySqlConnection.Close()
            R.Close()


        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the connection settings from the first four lines of Config.cfg in the process's
    ''' current directory and copies them into the boxes that every handler builds its connection
    ''' string from. The first line becomes the host and the fourth the database name.
    ''' CurrentDirectory is the working directory at that moment, which can differ from the
    ''' executable's folder when the program is started from elsewhere.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Database Config

        Dim configSR As StreamReader = New System.IO.StreamReader(Environment.CurrentDirectory + "\Config.cfg")
        ' If the file has fewer than four lines, ReadLine returns Nothing for the missing ones,
        ' and assigning Nothing to a TextBox's Text leaves the box empty. A missing file makes the
        ' StreamReader constructor throw FileNotFoundException, which nothing in this method
        ' catches.
        Dim MySqlHost As String = configSR.ReadLine()
        Dim MySqlUser As String = configSR.ReadLine()
        Dim MySqlPass As String = configSR.ReadLine()
        Dim MySqlDB As String = configSR.ReadLine()
        configSR.Close()
        ' Each line is stored exactly as read, spaces included, and later concatenated unchanged
        ' into each connection string.
        hosttxt.Text = MySqlHost
        usertxt.Text = MySqlUser
        passtxt.Text = MySqlPass
        dbtxt.Text = MySqlDB
    End Sub

    ''' <summary>
    ''' Multiplies a_maxvalue in every t_affinity row by the number in affintytxt. Rate 2 on a row
    ''' holding 1000 stores 2000.
    ''' </summary>
    Private Sub button5_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            ' Touches only t_affinity. The NPC tables are untouched by this handler.
            Dim sql As String = "UPDATE t_affinity SET a_maxvalue = a_maxvalue * @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            ' affintytxt is also read by button17_Click and by both affinity steps of
            ' button11_Click. One value in this box therefore drives the max value and the
            ' need-item count alike.
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(affintytxt.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MsgBox("Affinity Max Vaule Has Been Increased")
            MySqlConnection.Close()
            R.Close()


        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub label9_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub affintytxt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Sets a_learnSP to 0 in every t_skillLevel row. No rate is read, so the text boxes do not
    ''' matter, and clicking twice gives the same result as clicking once.
    ''' </summary>
    Private Sub button13_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))

            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            ' A fixed assignment rather than a scaling, so no decrease handler can restore the
            ' earlier values once this has run.
            Dim sql As String = "UPDATE t_skillLevel SET a_learnSP = 0; "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd

            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MsgBox("Your Skill's Are Now SP Free ")
            MySqlConnection.Close()
            R.Close()
        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Runs four UPDATEs on t_skillLevel in order: a_NeedItemIndex1 to -1, a_NeedItemCount1 to 0,
    ''' a_NeedItemIndex2 to -1 and a_NeedItemCount2 to 0. Each step has its own Try and its own
    ''' connection, so a failing step shows its message and the next step still runs. The steps are
    ''' not grouped in a transaction, so a failure partway through leaves the earlier columns
    ''' already changed.
    ''' </summary>
    Private Sub button14_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        'Item Learn 1  Removed lol
        'a_NeedItemIndex1
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))

            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            ' Index columns are set to -1 and count columns to 0 here and in the other skill
            ' handlers, so each item slot is written as an index and count pair.
            Dim sql As String = "UPDATE t_skillLevel SET a_NeedItemIndex1 = -1 "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MySqlConnection.Close()
            R.Close()

        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try
        'Item Learn 1 Removed lol
        'a_NeedItemCount1  ; kinda close to it lmfao 

        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))

            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            ' Runs even if the index update above failed, because that failure was handled inside
            ' its own Try.
            Dim sql As String = "UPDATE t_skillLevel SET a_NeedItemCount1 = 0; "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MySqlConnection.Close()
            R.Close()
        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try
        'Item Learn 2  Removed lmao 
        'a_NeedItemIndex2
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))

            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_skillLevel SET a_NeedItemIndex2 = -1; "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MySqlConnection.Close()
            R.Close()

        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try
        'Item Learn 2 Removed lol
        'a_NeedItemCount2 ;  
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))

            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_skillLevel SET a_NeedItemCount2 = 0; "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd

            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            ' Only this last step shows a success message. The message therefore confirms the
            ' a_NeedItemCount2 update alone, and any earlier failure has already shown its own
            ' message.
            MsgBox("It Has Been Updated")
            MySqlConnection.Close()
            R.Close()

        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Runs six UPDATEs on t_skillLevel: a_LearnItemIndex1 to 3 set to -1, and a_LearnItemCount1 to
    ''' 3 set to 0. Each pair runs index first, then count. Every step has its own Try and
    ''' connection, so one failure does not stop the rest.
    ''' </summary>
    Private Sub button15_Click(ByVal sender As Object, ByVal e As System.EventArgs)


        'Item Learn 1  Removed lol
        'a_LearnItemIndex1  
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))

            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            ' Every t_skillLevel row receives the same value. Running this again changes nothing
            ' further.
            Dim sql As String = "UPDATE t_skillLevel SET a_LearnItemIndex1 = -1; "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MySqlConnection.Close()
            R.Close()

        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try
        'Item Learn 1 Removed lol 
        'a_LearnItemCount1  ; 
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))

            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_skillLevel SET a_LearnItemCount1 = 0; "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MySqlConnection.Close()
            R.Close()
        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try
        'Item Learn 2  Removed lol
        'a_LearnItemIndex2
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))

            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_skillLevel SET a_LearnItemIndex2 = -1; "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MySqlConnection.Close()
            R.Close()

        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try
        'Item Learn 2 Removed Lmfao
        'a_LearnItemCount2 ; 
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))

            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_skillLevel SET a_LearnItemCount2 = 0; "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MySqlConnection.Close()
            R.Close()
        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try
        'Item Learn 3  Removed Lmfao
        'a_LearnItemIndex3        
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))

            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_skillLevel SET a_LearnItemIndex3 = -1; "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MySqlConnection.Close()
            R.Close()

        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try
        'Item Learn 3 Removed lmfao 
        'a_LearnItemCount3 
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))

            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_skillLevel SET a_LearnItemCount3 = 0; "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            ' Shown only when the final a_LearnItemCount3 step succeeds. Failures in the five
            ' earlier steps are reported by their own Catch blocks.
            MsgBox("It Has Been Updated")
            MySqlConnection.Close()
            R.Close()

        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Combines the work of button13_Click, button14_Click and button15_Click. It sets a_learnSP to
    ''' 0, then writes need-item pairs 1 and 2, then learn-item pairs 1 to 3, eleven UPDATEs in all,
    ''' each with its own Try and connection.
    ''' </summary>
    Private Sub button16_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))


            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            ' Runs first, so the SP cost is already zero even if a later item step fails.
            Dim sql As String = "UPDATE t_skillLevel SET a_learnSP = 0; "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MySqlConnection.Close()
            R.Close()
        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try
        'Item Learn 1  Removed lmfao
        'a_NeedItemIndex1
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))


            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_skillLevel SET a_NeedItemIndex1 = -1 "

            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MySqlConnection.Close()
            R.Close()
        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try
        'Item Learn 1 Removed Again :x
        'a_NeedItemCount1
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))


            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_skillLevel SET a_NeedItemCount1 = 0; "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MySqlConnection.Close()
            R.Close()
        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try
        'Item Learn 2 Removed Lmfao
        'a_NeedItemIndex2
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))


            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_skillLevel SET a_NeedItemIndex2 = -1; "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MySqlConnection.Close()
            R.Close()
        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try
        'Item Learn 2 Removed lol x 
        'a_NeedItemCount2 
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))


            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_skillLevel SET a_NeedItemCount2 = 0; "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MySqlConnection.Close()
            R.Close()
        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try
        'Item Learn 1 removed lol x 
        'a_LearnItemIndex1
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))


            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_skillLevel SET a_LearnItemIndex1 = -1; "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MySqlConnection.Close()
            R.Close()
        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try
        'Item Learn 1 Removed lmfao x 
        'a_LearnItemCount1  ; 
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))


            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_skillLevel SET a_LearnItemCount1 = 0; "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MySqlConnection.Close()
            R.Close()
        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try
        'Item Learn 2 Removed lol x 
        'a_LearnItemIndex2
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))


            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_skillLevel SET a_LearnItemIndex2 = -1; "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MySqlConnection.Close()
            R.Close()
        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try
        'Item Learn 2 Removed lmfao x 
        'a_LearnItemCount2 
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))


            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_skillLevel SET a_LearnItemCount2 = 0; "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MySqlConnection.Close()
            R.Close()
        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try
        'Item Learn 3  removed :x
        'a_LearnItemIndex3 
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))


            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_skillLevel SET a_LearnItemIndex3 = -1; "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MySqlConnection.Close()
            R.Close()
        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try
        'Item Learn 3  removed lmfao x 
        'a_LearnItemCount3 ; 
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))


            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_skillLevel SET a_LearnItemCount3 = 0; "
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            ' The reminder in this message refers to a step outside this handler; only the
            ' database rows are changed here. The message appears only if this eleventh step
            ' succeeded.
            MsgBox("All Skill's Are Now 100% Free Dont Forget to Export Your Skill Lod")

            MySqlConnection.Close()
            R.Close()

        Catch ex As Exception
            MySqlConnection.Close()

            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Multiplies a_needitemcount in every t_affinity row by the number in affintytxt. Rate 0.5 on
    ''' a row holding 10 stores 5.
    ''' </summary>
    Private Sub button17_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            ' Uses the same table as button5_Click but a different column. Both handlers read
            ' affintytxt, so clicking both applies one rate to both columns.
            Dim sql As String = "UPDATE t_affinity SET a_needitemcount = a_needitemcount * @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            ' An empty box throws FormatException here, after Open, so the Catch closes the
            ' already opened connection.
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(affintytxt.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MsgBox("Affinity Item/Gold Need Rate Has Been Updated")
            MySqlConnection.Close()
            R.Close()


        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Divides a_exp in every t_npc row by the number in exptxt, reversing button1_Click for the
    ''' same rate: 300 divided by 2 gives back 150. The divisor comes from exptxt, not TextBox1, so
    ''' the increase and decrease rates are typed separately.
    ''' </summary>
    Private Sub button10_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            ' A rate below 1 raises values here: dividing by 0.5 doubles them, so 150 becomes 300.
            Dim sql As String = "UPDATE t_npc SET a_exp = a_exp / @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            ' Parsed with the same rules as the multiply handlers, so "2" and "2.0" behave alike
            ' and "2,0" is rejected.
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(exptxt.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MsgBox("Exp Rate Has Been Updated ")
            MySqlConnection.Close()
            R.Close()


        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Divides a_skill_point in every t_npc row by the number in sptxt. Rate 4 on a row holding 40
    ''' stores 10.
    ''' </summary>
    Private Sub button9_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_npc SET a_skill_point = a_skill_point / @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            ' sptxt is also the source for the skill-point step of button12_Click.
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(sptxt.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MsgBox("Skill Point Rate Has Been Updated")
            MySqlConnection.Close()
            R.Close()


        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Divides a_prize in every t_npc row by the number in goldtxt. 250 divided by 1.25 gives back
    ''' 200, the value before button3_Click ran with the same rate.
    ''' </summary>
    Private Sub button8_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()


            Dim sql As String = "UPDATE t_npc SET a_prize = a_prize / @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            ' goldtxt is shared with the a_prize step of button12_Click.
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(goldtxt.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MsgBox("Gold Rate Has Been Updated")
            MySqlConnection.Close()
            R.Close()


        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Divides all twenty drop columns of every t_npc row by the rate in drtxt, mirroring
    ''' button4_Click.
    ''' </summary>
    Private Sub button7_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            MySqlConnection.Close()
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            ' The same twenty statements as the multiply version, with / in place of *. With rate
            ' 2, columns holding 20 and 10 end with 10 and 5. If the columns are integers, an odd
            ' value such as 5 divided by 2 is rounded on store.
            Dim sql As String = "UPDATE t_npc SET a_item_percent_0 = a_item_percent_0 / @rate;UPDATE t_npc SET a_item_percent_1 = a_item_percent_1 / @rate;UPDATE t_npc SET a_item_percent_2 = a_item_percent_2 / @rate;UPDATE t_npc SET a_item_percent_3 = a_item_percent_3 / @rate;UPDATE t_npc SET a_item_percent_4 = a_item_percent_4 / @rate;UPDATE t_npc SET a_item_percent_5 = a_item_percent_5 / @rate;UPDATE t_npc SET a_item_percent_6 = a_item_percent_6 / @rate;UPDATE t_npc SET a_item_percent_7 = a_item_percent_7 / @rate;UPDATE t_npc SET a_item_percent_8 = a_item_percent_8 / @rate;UPDATE t_npc SET a_item_percent_9 = a_item_percent_9 / @rate;UPDATE t_npc SET a_item_percent_10 = a_item_percent_10 / @rate;UPDATE t_npc SET a_item_percent_11 = a_item_percent_11 / @rate;UPDATE t_npc SET a_item_percent_12 = a_item_percent_12 / @rate;UPDATE t_npc SET a_item_percent_13 = a_item_percent_13 / @rate;UPDATE t_npc SET a_item_percent_14 = a_item_percent_14 / @rate;UPDATE t_npc SET a_item_percent_15 = a_item_percent_15 / @rate;UPDATE t_npc SET a_item_percent_16 = a_item_percent_16 / @rate;UPDATE t_npc SET a_item_percent_17 = a_item_percent_17 / @rate;UPDATE t_npc SET a_item_percent_18 = a_item_percent_18 / @rate;UPDATE t_npc SET a_item_percent_19 = a_item_percent_19 / @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            ' One parse of drtxt supplies @rate for all twenty statements.
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(drtxt.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MsgBox("Drop Rate Has Been Updated")
            MySqlConnection.Close()
            R.Close()


        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Divides a_maxvalue in every t_affinity row by the number in Aftxt. 2000 divided by 2 stores
    ''' 1000.
    ''' </summary>
    Private Sub button6_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_affinity SET a_maxvalue = a_maxvalue / @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            ' Aftxt is also read by button18_Click and by both affinity steps of button12_Click.
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(Aftxt.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MsgBox("Affinity Max Vaule Has Been Decreased")
            MySqlConnection.Close()
            R.Close()


        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applies six scalings in sequence using the increase boxes: a_exp by TextBox1, a_skill_point
    ''' by TextBox2, a_prize by TextBox3, the twenty drop columns by TextBox4, then a_maxvalue and
    ''' a_needitemcount of t_affinity, both by affintytxt. Each step opens its own connection inside
    ''' its own Try, so an invalid box skips only its step after showing a message, and the
    ''' remaining steps still run.
    ''' </summary>
    Private Sub button11_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_npc SET a_exp = a_exp * @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(TextBox1.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader

            MySqlConnection.Close()
            R.Close()

        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try

        ' Runs whether or not the exp step succeeded, with a fresh connection in the field.
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()


            Dim sql As String = "UPDATE t_npc SET a_skill_point = a_skill_point * @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(TextBox2.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader

            MySqlConnection.Close()
            R.Close()


        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try

        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()


            Dim sql As String = "UPDATE t_npc SET a_prize = a_prize * @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(TextBox3.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader

            MySqlConnection.Close()
            R.Close()


        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try

        Try
            ' Connection String



            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            MySqlConnection.Close()
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_npc SET a_item_percent_0 = a_item_percent_0 * @rate;UPDATE t_npc SET a_item_percent_1 = a_item_percent_1 * @rate;UPDATE t_npc SET a_item_percent_2 = a_item_percent_2 * @rate;UPDATE t_npc SET a_item_percent_3 = a_item_percent_3 * @rate;UPDATE t_npc SET a_item_percent_4 = a_item_percent_4 * @rate;UPDATE t_npc SET a_item_percent_5 = a_item_percent_5 * @rate;UPDATE t_npc SET a_item_percent_6 = a_item_percent_6 * @rate;UPDATE t_npc SET a_item_percent_7 = a_item_percent_7 * @rate;UPDATE t_npc SET a_item_percent_8 = a_item_percent_8 * @rate;UPDATE t_npc SET a_item_percent_9 = a_item_percent_9 * @rate;UPDATE t_npc SET a_item_percent_10 = a_item_percent_10 * @rate;UPDATE t_npc SET a_item_percent_11 = a_item_percent_11 * @rate;UPDATE t_npc SET a_item_percent_12 = a_item_percent_12 * @rate;UPDATE t_npc SET a_item_percent_13 = a_item_percent_13 * @rate;UPDATE t_npc SET a_item_percent_14 = a_item_percent_14 * @rate;UPDATE t_npc SET a_item_percent_15 = a_item_percent_15 * @rate;UPDATE t_npc SET a_item_percent_16 = a_item_percent_16 * @rate;UPDATE t_npc SET a_item_percent_17 = a_item_percent_17 * @rate;UPDATE t_npc SET a_item_percent_18 = a_item_percent_18 * @rate;UPDATE t_npc SET a_item_percent_19 = a_item_percent_19 * @rate;"

            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            ' Same twenty-statement text and TextBox4 rate as button4_Click, so running both
            ' applies the drop rate twice: 10 at rate 2 becomes 40.
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(TextBox4.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader

            MySqlConnection.Close()
            R.Close()


        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try

        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_affinity SET a_maxvalue = a_maxvalue * @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            ' affintytxt feeds this step and the next, so a rate of 2 doubles both a_maxvalue and
            ' a_needitemcount.
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(affintytxt.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader

            MySqlConnection.Close()
            R.Close()


        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try

        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_affinity SET a_needitemcount = a_needitemcount * @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(affintytxt.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            ' Appears when this last step succeeds, whatever happened to the earlier steps, which
            ' have already shown their own messages.
            MsgBox("Mass Update Is Finished ")
            MySqlConnection.Close()
            R.Close()


        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub exportLodToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Divides a_needitemcount in every t_affinity row by the number in Aftxt. 5 divided by 0.5
    ''' stores 10.
    ''' </summary>
    Private Sub button18_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_affinity SET a_needitemcount = a_needitemcount / @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            ' Aftxt is the decrease counterpart of affintytxt. The two boxes are independent, so
            ' the undo rate must be typed again here.
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(Aftxt.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MsgBox("Affinity Item/Gold Need Rate Has Been Decreased")
            MySqlConnection.Close()
            R.Close()

        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of button11_Click that divides instead of multiplies. It uses exptxt, sptxt, goldtxt,
    ''' drtxt, and Aftxt for both affinity columns. With equal rates in the paired boxes, running
    ''' button11_Click and then this handler returns each value to where it started whenever no
    ''' rounding occurred on store.
    ''' </summary>
    Private Sub button12_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_npc SET a_exp = a_exp / @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            ' The first step divides a_exp. Its failure is reported and the skill-point step still
            ' follows.
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(exptxt.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader

            MySqlConnection.Close()
            R.Close()
        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try

        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()


            Dim sql As String = "UPDATE t_npc SET a_skill_point = a_skill_point / @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(sptxt.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader

            MySqlConnection.Close()
            R.Close()
        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try

        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()


            Dim sql As String = "UPDATE t_npc SET a_prize = a_prize / @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(goldtxt.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader

            MySqlConnection.Close()
            R.Close()
        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try

        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            MySqlConnection.Close()
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_npc SET a_item_percent_0 = a_item_percent_0 / @rate;UPDATE t_npc SET a_item_percent_1 = a_item_percent_1 / @rate;UPDATE t_npc SET a_item_percent_2 = a_item_percent_2 / @rate;UPDATE t_npc SET a_item_percent_3 = a_item_percent_3 / @rate;UPDATE t_npc SET a_item_percent_4 = a_item_percent_4 / @rate;UPDATE t_npc SET a_item_percent_5 = a_item_percent_5 / @rate;UPDATE t_npc SET a_item_percent_6 = a_item_percent_6 / @rate;UPDATE t_npc SET a_item_percent_7 = a_item_percent_7 / @rate;UPDATE t_npc SET a_item_percent_8 = a_item_percent_8 / @rate;UPDATE t_npc SET a_item_percent_9 = a_item_percent_9 / @rate;UPDATE t_npc SET a_item_percent_10 = a_item_percent_10 / @rate;UPDATE t_npc SET a_item_percent_11 = a_item_percent_11 / @rate;UPDATE t_npc SET a_item_percent_12 = a_item_percent_12 / @rate;UPDATE t_npc SET a_item_percent_13 = a_item_percent_13 / @rate;UPDATE t_npc SET a_item_percent_14 = a_item_percent_14 / @rate;UPDATE t_npc SET a_item_percent_15 = a_item_percent_15 / @rate;UPDATE t_npc SET a_item_percent_16 = a_item_percent_16 / @rate;UPDATE t_npc SET a_item_percent_17 = a_item_percent_17 / @rate;UPDATE t_npc SET a_item_percent_18 = a_item_percent_18 / @rate;UPDATE t_npc SET a_item_percent_19 = a_item_percent_19 / @rate;"

            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            ' drtxt supplies the divisor for all twenty drop statements in this step.
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(drtxt.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader

            MySqlConnection.Close()
            R.Close()

        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try

        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_affinity SET a_maxvalue = a_maxvalue / @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            ' Aftxt is read separately by this step and the next. Both parse the same text, so
            ' both affinity columns get the same divisor.
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(Aftxt.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader

            MySqlConnection.Close()
            R.Close()


        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try


        Try
            ' Connection String
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))
            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim sql As String = "UPDATE t_affinity SET a_needitemcount = a_needitemcount / @rate;"
            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = sql
            SqlCmd.Parameters.AddWithValue("@rate", Double.Parse(Aftxt.Text, NumberStyles.Float, CultureInfo.InvariantCulture))
            mySqlDa.SelectCommand = SqlCmd
            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            ' Confirms only the final a_needitemcount step. Earlier failures were reported one by
            ' one.
            MsgBox("Mass Decrease Is Done")
            MySqlConnection.Close()
            R.Close()


        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub editToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub MySqlConnectionStatus_QueryAccessibilityHelp(ByVal sender As Object, ByVal e As System.Windows.Forms.QueryAccessibilityHelpEventArgs)

    End Sub

    ''' <summary>
    ''' Checks that the four boxes describe a reachable database: it opens a connection built from
    ''' the same string the editing handlers use, runs SELECT 1 and closes again. No data is
    ''' changed, and success shows nothing.
    ''' </summary>
    Private Sub MySqlConnectionStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        '//////////////////////////////////////////////////
        'Auto Connect To The MySql & Room For Error Points
        '//////////////////////////////////////////////////
        Try
            MySqlConnection = New MySqlConnection()
            MySqlConnection.ConnectionString = ("server=" + (hosttxt.Text + (";User id=" + (usertxt.Text + (";Password=" + (passtxt.Text + (";database=" + (dbtxt.Text))))))))

            MySqlConnection.Open()
            Dim mySqlDa As New MySqlDataAdapter()

            Dim SqlCmd As New MySqlCommand()
            SqlCmd.Connection = Me.MySqlConnection
            SqlCmd.CommandText = "SELECT 1"
            mySqlDa.SelectCommand = SqlCmd

            '===================
            'A trivial query, so only a failing connection shows a message
            '===================

            Dim R As MySqlDataReader = SqlCmd.ExecuteReader
            MySqlConnection.Close()
            R.Close()
        Catch ex As Exception
            MySqlConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
