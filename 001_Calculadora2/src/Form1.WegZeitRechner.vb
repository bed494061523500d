' Computes the shortest march distance between two map coordinates and turns it into a travel
' time, letting the map wrap by 800 fields on either axis. On the first tab, Button21 reports the
' time for the slowest checked unit in DataGridView1. On the second tab, it lists which unit types
' and speed-bonus levels arrive within a tolerance of a given duration. The remaining handlers
' check or clear all ten grid rows, fill the B1 to B20 controls of Kulturpunkterechner from
' kleifest and grofest, and switch which of Panel2 and Panel3 accepts input.
Imports System.Math
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Distances are in fields and speeds in fields per hour, so each duration comes out in hours
    ''' and is multiplied by 3600 to get seconds. The progress bar updates and DoEvents calls let
    ''' the status strip repaint between stages.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        Dim m As New List(Of Double)
        ToolStripStatusLabel1.Text = Sprache(49)
        ToolStripProgressBar1.Value = 0
        Application.DoEvents()

        'Angreifer_Dorf
        m.Add(Sqrt((Val(TextBox6.Text) - Val(TextBox8.Text)) ^ 2 + (Val(TextBox7.Text) - Val(TextBox9.Text)) ^ 2))
        'kürzester Weg
        m.Add(Sqrt(((-400 - Val(TextBox6.Text)) - (400 - Val(TextBox8.Text))) ^ 2 + (Val(TextBox7.Text) - Val(TextBox9.Text)) ^ 2))
        ' Each wrapped variant shifts one axis difference by 800. For attacker x 390 and target x
        ' -390, this line gives 800 - 390 + (-390) = 20 instead of 780. The last four lines shift
        ' both axes, and m.Min later picks the shortest of all nine candidates.
        m.Add(Sqrt(((400 - Val(TextBox6.Text)) - (-400 - Val(TextBox8.Text))) ^ 2 + (Val(TextBox7.Text) - Val(TextBox9.Text)) ^ 2))
        m.Add(Sqrt((Val(TextBox6.Text) - Val(TextBox8.Text)) ^ 2 + ((400 - Val(TextBox7.Text)) - (-400 - Val(TextBox9.Text))) ^ 2))
        m.Add(Sqrt((Val(TextBox6.Text) - Val(TextBox8.Text)) ^ 2 + ((-400 - Val(TextBox7.Text)) - (400 - Val(TextBox9.Text))) ^ 2))

        m.Add(Sqrt(((-400 - Val(TextBox6.Text)) - (400 - Val(TextBox8.Text))) ^ 2 + ((400 - Val(TextBox7.Text)) - (-400 - Val(TextBox9.Text))) ^ 2))
        m.Add(Sqrt(((-400 - Val(TextBox6.Text)) - (400 - Val(TextBox8.Text))) ^ 2 + ((-400 - Val(TextBox7.Text)) - (400 - Val(TextBox9.Text))) ^ 2))
        m.Add(Sqrt(((400 - Val(TextBox6.Text)) - (-400 - Val(TextBox8.Text))) ^ 2 + ((400 - Val(TextBox7.Text)) - (-400 - Val(TextBox9.Text))) ^ 2))
        m.Add(Sqrt(((400 - Val(TextBox6.Text)) - (-400 - Val(TextBox8.Text))) ^ 2 + ((-400 - Val(TextBox7.Text)) - (400 - Val(TextBox9.Text))) ^ 2))

        ToolStripProgressBar1.Value = 30
        Application.DoEvents()
        If TabControl2.SelectedIndex = 0 Then
            Dim min As Integer = -1
            Dim max As Integer = -1
            For i As Integer = 0 To 9
                ' Rows whose checkbox cell is False are skipped. min ends on the checked row with
                ' the lowest column-4 value and max on the highest; strict comparisons keep the
                ' first row on ties.
                If Not (DataGridView1.Rows(i).Cells(0).Value = False) Then 'Einheit exsestiert 

                    If max = -1 OrElse DataGridView1.Rows(i).Cells(4).Value > DataGridView1.Rows(max).Cells(4).Value Then
                        max = i

                    End If
                    If min = -1 OrElse DataGridView1.Rows(i).Cells(4).Value < DataGridView1.Rows(min).Cells(4).Value Then
                        min = i
                    End If


                End If
            Next

            ' Reached when no row is checked; the result text then comes from Sprache and the
            ' progress bar is completed before leaving.
            If min = -1 Or max = -1 Then
                TextBox10.Text = Sprache(174)
                ToolStripStatusLabel1.Text = Sprache(50)
                ToolStripProgressBar1.Value = 100
                Exit Sub
            End If

            ' The time is computed from the lowest column-4 value among the checked rows.
            Dim fast As Short = CShort(DataGridView1.Rows(min).Cells(4).Value)


            ' CheckBox2 doubles the speed; every calculation in this method applies it the same
            ' way.
            If CheckBox2.Checked Then
                fast *= 2
            End If
            ToolStripProgressBar1.Value = 70
            Application.DoEvents()
            Dim time As Double
            ' Only the part beyond 30 fields gets the NumericUpDown5 bonus of 10% per level. For
            ' example, distance 50, speed 5 and level 2 give 30/5 + 20/(5*1.2) = 9.33 hours, which
            ' is 33600 seconds and shows as 0 days 9:20:0.
            If m.Min > 30 Then
                time = 30 / fast + (m.Min - 30) / (fast * (1 + NumericUpDown5.Value * 0.1))
            Else
                time = m.Min / fast
            End If
            Dim sdt As New TimeSpan(0, 0, CInt(time * 60 * 60))

            TextBox10.Text = Sprache(175) & Round(m.Min, 2) & Sprache(176) & sdt.Days & Sprache(164) & sdt.Hours & ":" & sdt.Minutes & ":" & sdt.Seconds & Sprache(177) & vbCrLf & vbCrLf & Sprache(178) & DataGridView1.Rows(min).Cells(1).Value & Sprache(179) & DataGridView1.Rows(min).Cells(4).Value & Sprache(180) & vbCrLf & vbCrLf & Sprache(181) & DataGridView1.Rows(max).Cells(1).Value & Sprache(179) & DataGridView1.Rows(max).Cells(4).Value & Sprache(180)
        ElseIf TabControl2.SelectedIndex = 1 Then
            ' TextBox11 to TextBox14 supply the days, hours, minutes and seconds of the duration
            ' to match.
            Dim time As New TimeSpan(CInt(Val(TextBox11.Text)), CInt(Val(TextBox12.Text)), CInt(Val(TextBox13.Text)), CInt(Val(TextBox14.Text)))
            Dim einheiten As New Dictionary(Of String, Integer)

            TextBox10.Text = Sprache(195) & vbNewLine
            For i As Integer = 0 To 9
                ' Takes a block of ten Truppen entries, chosen by ComboBox7 times 10. Entry 1 is
                ' the name and entry 10 the speed. Add throws if two names in the block are equal.
                einheiten.Add(Truppen.Item(i + 10 * ComboBox7.SelectedIndex)(1), CInt(Val(Truppen.Item(i + 10 * ComboBox7.SelectedIndex)(10))))
            Next
            ToolStripProgressBar1.Value = 70
            Application.DoEvents()
            If m.Min > 30 Then
                Dim gefunden As Boolean
                Dim treffer As String
                ' Tries bonus levels 0 to 20, each adding 10% as on the first tab.
                For n As Integer = 0 To 20
                    gefunden = False
                    treffer = ""
                    For i As Integer = 0 To 9 'schleife über einheitenarten
                        Dim fast As Short = einheiten.ElementAt(i).Value

                        If CheckBox2.Checked Then
                            fast *= 2
                        End If
                        Dim dauer As Double
                        dauer = 30 / fast + (m.Min - 30) / (fast * (1 + n * 0.1))
                        Dim sdt As New TimeSpan(0, 0, CInt(dauer * 60 * 60))
                        ' The window is inclusive and extends NumericUpDown6 seconds on either
                        ' side of the target duration.
                        If (sdt.TotalSeconds >= time.TotalSeconds - NumericUpDown6.Value) And (sdt.TotalSeconds <= time.TotalSeconds + NumericUpDown6.Value) Then
                            treffer += einheiten.ElementAt(i).Key & "    " & einheiten.ElementAt(i).Value & "    " & sdt.ToString & vbNewLine
                            gefunden = True
                        End If
                    Next i
                    ' Only bonus levels with at least one match get a heading; treffer holds that
                    ' level's lines.
                    If gefunden Then
                        gefunden = False
                        TextBox10.Text &= vbNewLine & Sprache(196) & n & ":" & vbNewLine & treffer
                    End If
                Next
            Else
                ' Within 30 fields no bonus applies, so a single list without levels replaces the
                ' heading written before.
                TextBox10.Text = Sprache(197) & vbNewLine & vbNewLine
                For i As Integer = 0 To 9
                    Dim fast As Short = einheiten.ElementAt(i).Value

                    If CheckBox2.Checked Then
                        fast *= 2
                    End If
                    Dim dauer As Double

                    dauer = m.Min / fast
                    Dim sdt As New TimeSpan(0, 0, CInt(dauer * 60 * 60))
                    If (sdt.TotalSeconds >= time.TotalSeconds - NumericUpDown6.Value) And (sdt.TotalSeconds <= time.TotalSeconds + NumericUpDown6.Value) Then

                        TextBox10.Text &= einheiten.ElementAt(i).Key & "    " & einheiten.ElementAt(i).Value & "    " & sdt.ToString & vbNewLine
                    End If
                Next
            End If
        End If

        ToolStripStatusLabel1.Text = Sprache(50)
        ToolStripProgressBar1.Value = 100
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Sets the checkbox column of all ten rows, so every unit counts in the first-tab
        ' calculation.
        For i As Integer = 0 To 9
            DataGridView1.Rows(i).Cells(0).Value = True
        Next
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' Clears the checkbox column of all ten rows; Button21 then reports that nothing was
        ' selected until a row is checked again.
        For i As Integer = 0 To 9
            DataGridView1.Rows(i).Cells(0).Value = False
        Next
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        For i As Integer = 0 To 19
            ' Controls are looked up by the names B1 to B20, which must exist on
            ' Kulturpunkterechner.
            Kulturpunkterechner.Controls("B" + (i + 1).ToString).Text = kleifest(i)
        Next
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        For i As Integer = 0 To 9
            ' Button20 zeroes B1 to B10 and fills B11 to B20 from grofest indexes 0 to 9.
            Kulturpunkterechner.Controls("B" + (i + 1).ToString).Text = 0
        Next
        For i As Integer = 10 To 19
            Kulturpunkterechner.Controls("B" + (i + 1).ToString).Text = grofest(i - 10)
        Next
    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        ' Exactly one of the two panels is enabled at any time, following RadioButton6.
        Panel2.Enabled = RadioButton6.Checked
        Panel3.Enabled = Not RadioButton6.Checked
    End Sub
End Class
