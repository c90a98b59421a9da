''' <summary>
''' A settings dialog that loads update, window, power-resume and global-host options from
''' My.Settings into its controls. It writes them back through apply, which also pushes them live
''' onto Form1's timer and global-host controls before saving. Intervals are stored as milliseconds
''' and shown as Japanese duration labels, so Load and apply hold mirror-image mappings that must
''' change together. Every change handler enables Button3 to flag unapplied edits, and Load clears
''' it last. OK applies and closes, Button3 applies and stays open, and Cancel closes without
''' calling apply.
''' </summary>
Public Class Form5

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.Win32

        ' Label1 and ComboBox1 are enabled or disabled here directly, because
        ' CheckBox1_CheckedChanged runs only when Checked actually changes from its designer
        ' value.
        If My.Settings.AutoUpdate = True Then
            CheckBox1.Checked = True
            Label1.Enabled = True
            ComboBox1.Enabled = True
        Else
            CheckBox1.Checked = False
            Label1.Enabled = False
            ComboBox1.Enabled = False
        End If

        ' Maps the stored milliseconds back to a label; for example, 3600000 = 60×60×1000 shows
        ' "1時間". A value not in the list shows "1分" but leaves the setting untouched until apply
        ' writes 60000.
        Select Case My.Settings.AutoUpdateTime

            Case 10000
                ComboBox1.Text = "10秒"

            Case 30000
                ComboBox1.Text = "30秒"

            Case 60000
                ComboBox1.Text = "1分"

            Case 300000
                ComboBox1.Text = "5分"

            Case 600000
                ComboBox1.Text = "10分"

            Case 1800000
                ComboBox1.Text = "30分"

            Case 3600000
                ComboBox1.Text = "1時間"

            Case 7200000
                ComboBox1.Text = "2時間"

            Case 10800000
                ComboBox1.Text = "3時間"

            Case 14400000
                ComboBox1.Text = "4時間"

            Case 18000000
                ComboBox1.Text = "5時間"

            Case 21600000
                ComboBox1.Text = "6時間"

            Case 43200000
                ComboBox1.Text = "12時間"

            Case 86400000
                ComboBox1.Text = "1日"

            Case Else
                ComboBox1.Text = "1分"

        End Select

        If My.Settings.WindowActive = True Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False
        End If

        If My.Settings.WindowMinimized = True Then
            CheckBox3.Checked = True
        Else
            CheckBox3.Checked = False
        End If

        If My.Settings.PowerResumeEnable = True Then
            CheckBox4.Checked = True
        Else
            CheckBox4.Checked = False
        End If

        ' Unlike the update interval, an unrecognised PowerResume value is corrected in the
        ' in-memory setting itself, to 10000.
        Select Case My.Settings.PowerResume

            Case 5000
                ComboBox2.Text = "5秒"

            Case 10000
                ComboBox2.Text = "10秒"

            Case 15000
                ComboBox2.Text = "15秒"

            Case 20000
                ComboBox2.Text = "20秒"

            Case 25000
                ComboBox2.Text = "25秒"

            Case 30000
                ComboBox2.Text = "30秒"

            Case Else
                My.Settings.PowerResume = 10000
                ComboBox2.Text = "10秒"

        End Select

        If My.Settings.DisableGlobalHost = True Then
            CheckBox5.Checked = True
        Else
            CheckBox5.Checked = False
        End If

        ' Setting Checked and Text above raises the change handlers, each of which enables
        ' Button3, so it is reset last to show no pending edits.
        Button3.Enabled = False

    End Sub

    ''' <summary>
    ''' Applies before closing so that both My.Settings and Form1 reflect the dialog; DialogResult
    ''' tells a ShowDialog caller that OK was chosen.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        apply()

        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

    ''' <summary>
    ''' Copies every control into My.Settings and onto Form1 through its default instance, then
    ''' saves once at the end.
    ''' </summary>
    Private Sub apply()
        If CheckBox1.Checked = True Then
            Form1.Timer1.Enabled = True
            My.Settings.AutoUpdate = True
        Else
            Form1.Timer1.Enabled = False
            My.Settings.AutoUpdate = False
        End If

        ' The text must match a label exactly; for example, "2時間" sets 7200000 ms (2×3600×1000).
        ' Anything else, including typed text, is reset to "1分" and 60000.
        Select Case ComboBox1.Text

            Case "10秒"
                Form1.Timer1.Interval = 10000

            Case "30秒"
                Form1.Timer1.Interval = 30000

            Case "1分"
                Form1.Timer1.Interval = 60000

            Case "5分"
                Form1.Timer1.Interval = 300000

            Case "10分"
                Form1.Timer1.Interval = 600000

            Case "30分"
                Form1.Timer1.Interval = 1800000

            Case "1時間"
                Form1.Timer1.Interval = 3600000

            Case "2時間"
                Form1.Timer1.Interval = 7200000

            Case "3時間"
                Form1.Timer1.Interval = 10800000

            Case "4時間"
                Form1.Timer1.Interval = 14400000

            Case "5時間"
                Form1.Timer1.Interval = 18000000

            Case "6時間"
                Form1.Timer1.Interval = 21600000

            Case "12時間"
                Form1.Timer1.Interval = 43200000

            Case "1日"
                Form1.Timer1.Interval = 86400000

            Case Else
                ComboBox1.Text = "1分"
                Form1.Timer1.Interval = 60000

        End Select

        ' The setting is read back from the timer, so the timer interval is the one value both
        ' places share.
        My.Settings.AutoUpdateTime = Form1.Timer1.Interval

        If CheckBox2.Checked = True Then
            My.Settings.WindowActive = True
        Else
            My.Settings.WindowActive = False
        End If

        If CheckBox3.Checked = True Then
            My.Settings.WindowMinimized = True
        Else
            My.Settings.WindowMinimized = False
        End If

        If CheckBox4.Checked = True Then
            My.Settings.PowerResumeEnable = True
        Else
            My.Settings.PowerResumeEnable = False
        End If

        ' Unmatched text is reset to "5秒" and stored as 5000.
        Select Case ComboBox2.Text

            Case "5秒"
                My.Settings.PowerResume = 5000

            Case "10秒"
                My.Settings.PowerResume = 10000

            Case "15秒"
                My.Settings.PowerResume = 15000

            Case "20秒"
                My.Settings.PowerResume = 20000

            Case "25秒"
                My.Settings.PowerResume = 25000

            Case "30秒"
                My.Settings.PowerResume = 30000

            Case Else
                ComboBox2.Text = "5秒"
                My.Settings.PowerResume = 5000

        End Select

        ' Disabling global host greys out its label, text box, button and copy menu item on Form1.
        ' The text box BackColor switches between Control and Window to match the enabled look.
        If CheckBox5.Checked = True Then
            My.Settings.DisableGlobalHost = True
            Form1.Label5.Enabled = False
            Form1.TextBox4.Enabled = False
            Form1.TextBox4.BackColor = System.Drawing.SystemColors.Control
            Form1.Button4.Enabled = False
            Form1.GlobalHostCopyToolStripMenuItem.Enabled = False
        Else
            My.Settings.DisableGlobalHost = False
            Form1.Label5.Enabled = True
            Form1.TextBox4.Enabled = True
            Form1.TextBox4.BackColor = System.Drawing.SystemColors.Window
            Form1.Button4.Enabled = True
            Form1.GlobalHostCopyToolStripMenuItem.Enabled = True
        End If


        ' A single Save after every property is set means both Apply and OK persist the full set
        ' together.
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Cancel does not undo anything already applied with Button3; it only skips a further apply.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

    ''' <summary>
    ''' Applies without closing, then disables Button3 until a change handler enables it again.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        apply()

        Button3.Enabled = False

    End Sub

    ''' <summary>
    ''' CheckBox2 matters only while auto update is on, so it is disabled along with the interval
    ''' controls.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        If CheckBox1.Checked = True Then
            CheckBox2.Enabled = True
            Label1.Enabled = True
            ComboBox1.Enabled = True
        Else
            CheckBox2.Enabled = False
            Label1.Enabled = False
            ComboBox1.Enabled = False
        End If

        Button3.Enabled = True

    End Sub

    ''' <summary>
    ''' This and the remaining handlers only flag that there are unapplied edits.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        Button3.Enabled = True

    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

        Button3.Enabled = True

    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged

        Button3.Enabled = True

    End Sub

    ''' <summary>
    ''' The resume-delay label and list are usable only while power resume is checked.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged

        If CheckBox4.Checked = True Then
            Label2.Enabled = True
            ComboBox2.Enabled = True
        Else
            Label2.Enabled = False
            ComboBox2.Enabled = False
        End If

        Button3.Enabled = True

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

        Button3.Enabled = True

    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged

        Button3.Enabled = True

    End Sub

End Class
