' Checks a weekly timetable typed into masked boxes, and hands it to Form1.insertnhorario when
' Button1 is pressed. Each day, with suffix 0 to 6, has a first and a second session, and each
' session has an entry box and an exit box. Each Validating handler runs as its box loses focus.
' It first tests that the text parses as a time, with the message language chosen by Form1.idioma,
' and then compares the text as a string with the related box of the same day. The text "00:00"
' stands for a time not yet typed and turns off most ordering checks. No handler sets e.Cancel, so
' every warning is advisory: focus moves on, and saving and closing go ahead regardless.
Imports System.Data.SqlClient
Imports MySql.Data
Imports MySql.Data.MySqlClient

''' <summary>
''' The form keeps no fields of its own; its state is the Text of the masked boxes. The one outside
''' value read is Form1.idioma, where 0 gives Spanish and 1 gives English text.
''' </summary>
Public Class Nhorario

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click

    End Sub

    ''' <summary>
    ''' Closing a dialog keeps this form instance and the times typed into it, so they are still
    ''' there when it is shown again.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Nothing is saved on this path; only Button1 passes the schedule on through
        ' Form1.insertnhorario.
        Me.Close()

    End Sub


    
    ''' <summary>
    ''' The masked box itself refuses keystrokes that do not fit its mask; this handler adds no
    ''' feedback, so bad times are reported only by the Validating checks.
    ''' </summary>
    Private Sub hentr1_0_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles hentr1_0.MaskInputRejected

    End Sub

    Private Sub hentr1_0_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles hentr1_0.Validated

    End Sub

    ''' <summary>
    ''' Validates the first-session entry of day 0. It runs a parse check, then checks that this
    ''' session's exit is not earlier, but only once an exit has been typed.
    ''' </summary>
    Private Sub hentr1_0_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hentr1_0.Validating

        ' IsDate accepts times such as "08:30" and also "00:00"; "25:00" or "12:75" fail and show
        ' the message. Nothing returns after the message, so the ordering check below still runs
        ' on the rejected text.
        If IsDate(hentr1_0.Text) = False Then
            ' Only the values 0 and 1 have a text. Any other language value leaves a bad time
            ' unreported.
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        Else
        End If
        ' An exit still at "00:00" counts as not typed, so filling in the entry before the exit
        ' gives no warning.
        If hsal1_0.Text <> "00:00" Then

            ' This compares strings, not times, so it follows clock order only while both texts
            ' have two-digit hours and minutes. Example: exit "12:00" with entry "13:30" warns,
            ' because "12:00" < "13:30". An unpadded "9:30" would sort after "17:00", because '9'
            ' > '1'.
            If hsal1_0.Text < hentr1_0.Text Then
                ' This text is always Spanish, whatever Form1.idioma holds, and it uses the
                ' default box style rather than Critical.
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else


        End If
    End Sub

    Private Sub hentr1_1_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles hentr1_1.MaskInputRejected

    End Sub

    ''' <summary>
    ''' Day 1 copy of the day 0 entry check. It runs the same parse test and the same
    ''' exit-before-entry test, guarded by the "00:00" exit.
    ''' </summary>
    Private Sub hentr1_1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hentr1_1.Validating

        If IsDate(hentr1_1.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        Else
        End If
        If hsal1_1.Text <> "00:00" Then

            ' Example: entry "22:00" with exit "06:00" warns, since "06:00" < "22:00". A session
            ' that crosses midnight cannot pass this check.
            If hsal1_1.Text < hentr1_1.Text Then
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' Same checks as hentr1_0_Validating, for Wednesday.
    ''' </summary>
    Private Sub hentr1_2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hentr1_2.Validating

        ' Only this session's own exit is compared here. Whether the second session starts after
        ' the first ends is tested only in the first-session exit handler of the same day.
        If IsDate(hentr1_2.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        Else
        End If
        If hsal1_2.Text <> "00:00" Then

            ' Equal texts, such as entry and exit both "10:00", are not less-than, so a
            ' zero-length session passes without a message.
            If hsal1_2.Text < hentr1_2.Text Then
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' Same checks as hentr1_0_Validating, for Thursday.
    ''' </summary>
    Private Sub hentr1_3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hentr1_3.Validating

        If IsDate(hentr1_3.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        Else
        End If
        ' A real exit at midnight is written "00:00" too, so it cannot be told apart from an empty
        ' exit and is never compared.
        If hsal1_3.Text <> "00:00" Then

            ' Example: entry "08:15", exit "08:05" warns; exit "08:15" or later passes.
            If hsal1_3.Text < hentr1_3.Text Then
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else


        End If
    End Sub

    ''' <summary>
    ''' Same checks as hentr1_0_Validating, for Friday.
    ''' </summary>
    Private Sub hentr1_4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hentr1_4.Validating

        ' The parse message and the ordering message can both appear for one focus change.
        ' Example: an unparsable entry may still compare as greater than a typed exit.
        If IsDate(hentr1_4.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        Else

        End If
        If hsal1_4.Text <> "00:00" Then

            ' Example: entry "16:00" with exit "20:00" passes, since "20:00" is not less than
            ' "16:00".
            If hsal1_4.Text < hentr1_4.Text Then
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' Same checks as hentr1_0_Validating, for Saturday.
    ''' </summary>
    Private Sub hentr1_5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hentr1_5.Validating

        ' Same two checks as the other first-session entries, here against the day 5 exit.
        If IsDate(hentr1_5.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        Else

        End If
        If hsal1_5.Text <> "00:00" Then

            ' The comparison uses the live Text of the exit box, so it sees whatever the exit
            ' holds now, even an exit that failed its own parse check.
            If hsal1_5.Text < hentr1_5.Text Then
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else


        End If
    End Sub
    ''' <summary>
    ''' Same checks as hentr1_0_Validating, for Sunday.
    ''' </summary>
    Private Sub hentr1_6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hentr1_6.Validating

        ' Day 6 copy of the entry checks. After a message the user can still leave the box,
        ' because e.Cancel stays False.
        If IsDate(hentr1_6.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        Else

        End If
        If hsal1_6.Text <> "00:00" Then

            ' Example: exit "11:59", entry "12:00" warns, since "11:59" < "12:00".
            If hsal1_6.Text < hentr1_6.Text Then
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' Validates the first-session exit of day 0. It is the only kind of handler that links the two
    ''' sessions: it compares this exit both with its own entry and with the second-session entry.
    ''' </summary>
    Private Sub hsal1_0_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hsal1_0.Validating

        ' A bad time still goes into both comparisons below, because nothing stops after the
        ' message.
        If IsDate(hsal1_0.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select

        Else

        End If
        ' The exit-versus-entry check runs once this exit has left "00:00".
        If hsal1_0.Text <> "00:00" Then
            ' Example: entry "08:00" and exit "07:30" gives "07:30" < "08:00" and the message;
            ' setting the exit back to "00:00" skips it.
            If hsal1_0.Text < hentr1_0.Text Then
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else

        End If

        ' A second-session entry still at "00:00" is not entered yet, so a day with one session
        ' does not warn.
        If hentr2_0.Text <> "00:00" AndAlso hsal1_0.Text > hentr2_0.Text Then
            ' Example: exit "14:00" with a second entry of "13:00" warns, because "14:00" >
            ' "13:00"; equal times pass. Changing the second-session entry later does not rerun
            ' this check, since the second-entry handler compares only with its own exit.
            MsgBox(" Error , hora entrada 2º turno anterior a la hora de salida del 1º turno")

        End If


    End Sub

    ''' <summary>
    ''' Day 1 first-session exit: the same three steps as day 0, namely parse, compare with the
    ''' entry, and compare with the second-session entry.
    ''' </summary>
    Private Sub hsal1_1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hsal1_1.Validating

        If IsDate(hsal1_1.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        Else

        End If
        If hsal1_1.Text <> "00:00" Then

            If hsal1_1.Text < hentr1_1.Text Then
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else

        End If

        ' AndAlso skips the string comparison when the second entry is "00:00". Example: exit
        ' "15:00" with an empty second session shows nothing.
        If hentr2_1.Text <> "00:00" AndAlso hsal1_1.Text > hentr2_1.Text Then
            MsgBox(" Error , hora entrada 2º turno anterior a la hora de salida del 1º turno")

        End If
    End Sub

    ''' <summary>
    ''' Day 2 first-session exit, with the same three steps.
    ''' </summary>
    Private Sub hsal1_2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hsal1_2.Validating

        If IsDate(hsal1_2.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        Else

        End If
        If hsal1_2.Text <> "00:00" Then

            If hsal1_2.Text < hentr1_2.Text Then
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else

        End If

        ' Example: exit "13:00" and second entry "13:30" pass; a second entry of "12:45" warns.
        If hentr2_2.Text <> "00:00" AndAlso hsal1_2.Text > hentr2_2.Text Then
            MsgBox(" Error , hora entrada 2º turno anterior a la hora de salida del 1º turno")

        End If
    End Sub

    
    ''' <summary>
    ''' Handlers are tied to boxes by their Handles clauses, so their order in the file, with day 5
    ''' before days 4 and 3, has no effect on which box runs which check.
    ''' </summary>
    Private Sub hsal1_5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hsal1_5.Validating

        If IsDate(hsal1_5.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        Else


        End If
        If hsal1_5.Text <> "00:00" Then
            If hsal1_5.Text < hentr1_5.Text Then
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else

        End If

        ' The cross-session check runs on every exit change, even when the exit itself was just
        ' reported as unparsable.
        If hentr2_5.Text <> "00:00" AndAlso hsal1_5.Text > hentr2_5.Text Then
            MsgBox(" Error , hora entrada 2º turno anterior a la hora de salida del 1º turno")

        End If

    End Sub

    ''' <summary>
    ''' Day 4 first-session exit. The parse check, the entry comparison and the second-session
    ''' comparison each act on their own and can all show a message for one edit.
    ''' </summary>
    Private Sub hsal1_4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hsal1_4.Validating

        If IsDate(hsal1_4.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        Else

        End If

        If hsal1_4.Text <> "00:00" Then
            If hsal1_4.Text < hentr1_4.Text Then
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else

        End If
        ' Example: exit "18:00" with a second entry of "17:00" warns; if the exit were "00:00",
        ' the entry comparison above is skipped, but this one still runs and passes, since "00:00"
        ' is not greater.
        If hentr2_4.Text <> "00:00" AndAlso hsal1_4.Text > hentr2_4.Text Then
            MsgBox(" Error , hora entrada 2º turno anterior a la hora de salida del 1º turno")

        End If
    End Sub

    ''' <summary>
    ''' Day 3 first-session exit, with the same three steps.
    ''' </summary>
    Private Sub hsal1_3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hsal1_3.Validating

        If IsDate(hsal1_3.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select

        Else


        End If
        If hsal1_3.Text <> "00:00" Then
            If hsal1_3.Text < hentr1_3.Text Then
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else

        End If
        ' The message wording always speaks of the second session starting early, even though the
        ' change that caused it was to this first-session exit.
        If hentr2_3.Text <> "00:00" AndAlso hsal1_3.Text > hentr2_3.Text Then
            MsgBox(" Error , hora entrada 2º turno anterior a la hora de salida del 1º turno")

        End If
    End Sub

  
    Private Sub hsal1_6_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles hsal1_6.MaskInputRejected

    End Sub

    ''' <summary>
    ''' Day 6 first-session exit, with the same three steps.
    ''' </summary>
    Private Sub hsal1_6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hsal1_6.Validating

        If IsDate(hsal1_6.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        Else

        End If
        If hsal1_6.Text <> "00:00" Then

            If hsal1_6.Text < hentr1_6.Text Then
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else

        End If

        ' Example: exit "12:30" with a second entry of "12:30" passes, because the strings are
        ' equal and not greater.
        If hentr2_6.Text <> "00:00" AndAlso hsal1_6.Text > hentr2_6.Text Then
            MsgBox(" Error , hora entrada 2º turno anterior a la hora de salida del 1º turno")

        End If
    End Sub

   
    Private Sub hentr2_0_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles hentr2_0.MaskInputRejected

    End Sub

    ''' <summary>
    ''' Validates the second-session entry of day 0. It runs a parse check and compares only with
    ''' its own exit; the gap after the first session is not rechecked from here.
    ''' </summary>
    Private Sub hentr2_0_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hentr2_0.Validating

        If IsDate(hentr2_0.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        End If
        ' The same "00:00" guard as the first session applies. Example: a one-session day with its
        ' second exit left at "00:00" never compares these boxes from this side.
        If hsal2_0.Text <> "00:00" Then
            If hsal2_0.Text < hentr2_0.Text Then
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else

        End If
    End Sub

    Private Sub hentr2_1_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles hentr2_1.MaskInputRejected

    End Sub

    ''' <summary>
    ''' Day 1 second-session entry, with a parse check and the guarded exit comparison.
    ''' </summary>
    Private Sub hentr2_1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hentr2_1.Validating

        If IsDate(hentr2_1.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        End If
        If hsal2_1.Text <> "00:00" Then
            ' Example: second entry "17:00" with second exit "16:30" warns.
            If hsal2_1.Text < hentr2_1.Text Then
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else

        End If
    End Sub

    Private Sub hentr2_2_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles hentr2_2.MaskInputRejected

    End Sub

    ''' <summary>
    ''' Day 2 second-session entry, with the same two checks.
    ''' </summary>
    Private Sub hentr2_2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hentr2_2.Validating

        If IsDate(hentr2_2.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        End If
        If hsal2_2.Text <> "00:00" Then
            ' Clearing the exit to "00:00" silences this check, but the exit's own handler still
            ' compares without that guard.
            If hsal2_2.Text < hentr2_2.Text Then
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else

        End If
    End Sub

    Private Sub hentr2_3_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles hentr2_3.MaskInputRejected

    End Sub

    ''' <summary>
    ''' Day 3 second-session entry, with the same two checks.
    ''' </summary>
    Private Sub hentr2_3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hentr2_3.Validating

        If IsDate(hentr2_3.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        End If
        If hsal2_3.Text <> "00:00" Then
            ' Example: entry "15:00", exit "19:00" passes.
            If hsal2_3.Text < hentr2_3.Text Then
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else

        End If
    End Sub

    Private Sub hentr2_4_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles hentr2_4.MaskInputRejected

    End Sub

    ''' <summary>
    ''' Day 4 second-session entry, with the same two checks.
    ''' </summary>
    Private Sub hentr2_4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hentr2_4.Validating

        If IsDate(hentr2_4.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        End If
        If hsal2_4.Text <> "00:00" Then
            If hsal2_4.Text < hentr2_4.Text Then
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else

        End If
    End Sub

    Private Sub hentr2_5_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles hentr2_5.MaskInputRejected

    End Sub

    ''' <summary>
    ''' Day 5 second-session entry, with the same two checks.
    ''' </summary>
    Private Sub hentr2_5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hentr2_5.Validating

        If IsDate(hentr2_5.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        End If
        If hsal2_5.Text <> "00:00" Then
            ' The comparison is ordinal on characters, so both sides must keep their fixed width
            ' for the result to follow clock order.
            If hsal2_5.Text < hentr2_5.Text Then
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else

        End If
    End Sub

    Private Sub hentr2_6_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles hentr2_6.MaskInputRejected

    End Sub

    ''' <summary>
    ''' Day 6 second-session entry, with the same two checks.
    ''' </summary>
    Private Sub hentr2_6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hentr2_6.Validating

        If IsDate(hentr2_6.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        End If
        If hsal2_6.Text <> "00:00" Then
            If hsal2_6.Text < hentr2_6.Text Then
                MsgBox(" Error , hora salida anterior a hora de entrada")

            End If
        Else

        End If
    End Sub

    Private Sub hsal2_0_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles hsal2_0.MaskInputRejected

    End Sub

    ''' <summary>
    ''' Validates the second-session exit of day 0 with a parse check and a comparison with its own
    ''' entry.
    ''' </summary>
    Private Sub hsal2_0_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hsal2_0.Validating

        If IsDate(hsal2_0.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        End If
        ' Unlike the other exit checks, this one has no "00:00" guard. If the entry holds "16:00"
        ' and the exit is left at "00:00", then "00:00" < "16:00" shows the message; with both at
        ' "00:00" nothing shows, because equal strings are not less.
        If hsal2_0.Text < hentr2_0.Text Then
            MsgBox(" Error , hora salida anterior a hora de entrada")

        End If
    End Sub

    Private Sub hsal2_1_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles hsal2_1.MaskInputRejected

    End Sub

    ''' <summary>
    ''' Day 1 second-session exit, with the same unguarded comparison.
    ''' </summary>
    Private Sub hsal2_1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hsal2_1.Validating

        If IsDate(hsal2_1.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        End If
        ' Example: entry "00:00" with exit "18:00" passes; leaving this box while its entry has a
        ' time and the exit is still "00:00" warns.
        If hsal2_1.Text < hentr2_1.Text Then
            MsgBox(" Error , hora salida anterior a hora de entrada")

        End If
    End Sub

    Private Sub hsal2_2_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles hsal2_2.MaskInputRejected

    End Sub

    ''' <summary>
    ''' Day 2 second-session exit, with the same checks.
    ''' </summary>
    Private Sub hsal2_2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hsal2_2.Validating

        If IsDate(hsal2_2.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        End If
        ' Example: entry "16:00" and exit "15:59" warns.
        If hsal2_2.Text < hentr2_2.Text Then
            MsgBox(" Error , hora salida anterior a hora de entrada")

        End If
    End Sub

    ''' <summary>
    ''' Same checks as hsal2_0_Validating, for Thursday.
    ''' </summary>
    Private Sub hsal2_3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hsal2_3.Validating

        If IsDate(hsal2_3.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        End If
        ' Tabbing through this empty exit after filling only the second entry is enough to produce
        ' the message.
        If hsal2_3.Text < hentr2_3.Text Then
            MsgBox(" Error , hora salida anterior a hora de entrada")

        End If
    End Sub

    ''' <summary>
    ''' Same checks as hsal2_0_Validating, for Friday.
    ''' </summary>
    Private Sub hsal2_4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hsal2_4.Validating

        If IsDate(hsal2_4.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        End If
        ' Example: entry "14:00" and exit "14:00" gives no message, since the strings are equal.
        If hsal2_4.Text < hentr2_4.Text Then
            MsgBox(" Error , hora salida anterior a hora de entrada")

        End If
    End Sub

    ''' <summary>
    ''' Same checks as hsal2_0_Validating, for Saturday.
    ''' </summary>
    Private Sub hsal2_5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hsal2_5.Validating

        If IsDate(hsal2_5.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        End If
        ' Only the second session's own pair is compared here; nothing checks this exit against
        ' the first session.
        If hsal2_5.Text < hentr2_5.Text Then
            MsgBox(" Error , hora salida anterior a hora de entrada")

        End If
    End Sub

    ''' <summary>
    ''' Same checks as hsal2_0_Validating, for Sunday.
    ''' </summary>
    Private Sub hsal2_6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles hsal2_6.Validating

        If IsDate(hsal2_6.Text) = False Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Hora Erronea", MsgBoxStyle.Critical, "Informacion DCP")
                Case 1
                    MsgBox("Wrong Hour", MsgBoxStyle.Critical, "Information DCP")
            End Select
        End If
        ' Example: entry "19:00" and exit "23:00" passes; exit "09:00" warns.
        If hsal2_6.Text < hentr2_6.Text Then
            MsgBox(" Error , hora salida anterior a hora de entrada")

        End If
    End Sub

    ''' <summary>
    ''' Saves and closes. All ordering checks run only per box as focus leaves it, so boxes never
    ''' visited are not checked before the save. With the button's default CausesValidation, the box
    ''' being left validates first, and since no handler cancels, the save follows any warning.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' If this call throws, the confirmation and the Close below are skipped and the form stays
        ' open.
        Form1.insertnhorario()
        ' The confirmation follows the same 0/1 language rule; any other value closes the form
        ' without a message.
        Select Case Form1.idioma
            Case 0
                MsgBox("Nuevo horario guardado")
            Case 1
                MsgBox("New Schedule Saved")
        End Select
        ' Closing a dialog keeps its instance, so the entered times remain in the controls.
        Me.Close()

        
    End Sub
End Class
