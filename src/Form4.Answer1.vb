' Reveals the first answer slot on the Form1 board when its button on this form is pressed, then
' works out what that reveal means for scoring. The handler finds the question shown in
' Label_Pregunta among twenty stored questions. It copies the matching first answer and its points
' onto the board and adds those points to the pot kept in Total_Head. It then advances the turn
' counter and, depending on Robo, either pays the whole pot to the team whose green light is on or
' leaves it in play. Running totals live in My.Settings and are saved after each change, and the
' Form1 text boxes mirror them; Option Compare Text makes every string comparison here, including
' the question match, ignore letter case.
Option Compare Text

Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one reveal in a fixed order: turn light swap, disable this button, fill slot 1 and grow
    ''' the pot, sound and steal handling, turn count, then at most one payout. The swap test reads
    ''' Turno before it is incremented, and the payout tests read the pot after it has been grown or
    ''' blanked, so reordering these blocks changes who scores.
    ''' </summary>
    Private Sub Btn_Answer1_Click(sender As Object, e As EventArgs) Handles Btn_Answer1.Click
        ' The resize timer starts on every click, before any check, so it runs whichever branch
        ' follows.
        Timer_Resize1.Start()
        ' When Turno reads 2 and at least one of the other four answer buttons is already
        ' disabled, the green light moves from the right team to the left. The Else matters:
        ' without it, the second test below would see the light that was just moved and swap it
        ' straight back.
        If My.Settings.Turno = 2 And Form1.Foco_Verde_Derecha.Visible = True And (Btn_Answer2.Enabled = False Or Btn_Answer3.Enabled = False Or Btn_Answer4.Enabled = False Or Btn_Answer5.Enabled = False) Then
            Form1.Foco_Verde_Derecha.Visible = False
            Form1.Foco_Verde_Izquierda.Visible = True
        Else

            ' Mirror case: a light on the left moves to the right under the same Turno and
            ' disabled-button test. If neither light is visible, or the other four buttons are all
            ' still enabled, the lights stay as they are.
            If My.Settings.Turno = 2 And Form1.Foco_Verde_Izquierda.Visible = True And (Btn_Answer2.Enabled = False Or Btn_Answer3.Enabled = False Or Btn_Answer4.Enabled = False Or Btn_Answer5.Enabled = False) Then
                Form1.Foco_Verde_Derecha.Visible = True
                Form1.Foco_Verde_Izquierda.Visible = False
            End If
        End If
        ' Disabling the button before scoring keeps this answer from being counted a second time,
        ' and a disabled answer button is what the swap test above reads as an earlier reveal.
        Btn_Answer1.Enabled = False
        ' The shown question text picks which stored answer fills slot 1. The chain tests
        ' Pregunta1 through Pregunta20 in order and the first match wins, so two stored questions
        ' with the same text always resolve to the lower number. Each branch sets the answer text
        ' and its points, grows the pot and saves it.
        If Label_Pregunta.Text = My.Settings.Pregunta1 Then
            Form1.Box_Opc1.Text = My.Settings.Pregunta1_Rta1
            Form1.Box_Opc1_Value.Text = My.Settings.Pregunta1_Rta1_Ptos
            ' The pot grows by parsing both texts with Val: a board pot of "40" and stored points
            ' of "25" give Suma = 65. Val reads the leading number and stops at the first
            ' character that cannot belong to it, so an empty pot counts as 0 and "12abc" counts
            ' as 12.
            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta1_Rta1_Ptos)
            ' The new pot is stored and saved before the board shows it, so Total_Head and
            ' Box_Head hold the same figure when the steal and payout checks further down read
            ' Box_Head.
            My.Settings.Total_Head = Suma
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
        Else
            If Label_Pregunta.Text = My.Settings.Pregunta2 Then
                Form1.Box_Opc1.Text = My.Settings.Pregunta2_Rta1
                Form1.Box_Opc1_Value.Text = My.Settings.Pregunta2_Rta1_Ptos
                Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta2_Rta1_Ptos)
                My.Settings.Total_Head = Suma
                My.Settings.Save()
                Form1.Box_Head.Text = My.Settings.Total_Head
            Else
                If Label_Pregunta.Text = My.Settings.Pregunta3 Then
                    Form1.Box_Opc1.Text = My.Settings.Pregunta3_Rta1
                    Form1.Box_Opc1_Value.Text = My.Settings.Pregunta3_Rta1_Ptos
                    Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta3_Rta1_Ptos)
                    My.Settings.Total_Head = Suma
                    My.Settings.Save()
                    Form1.Box_Head.Text = My.Settings.Total_Head
                Else
                    If Label_Pregunta.Text = My.Settings.Pregunta4 Then
                        Form1.Box_Opc1.Text = My.Settings.Pregunta4_Rta1
                        Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta4_Rta1_Ptos)
                        My.Settings.Total_Head = Suma
                        My.Settings.Save()
                        Form1.Box_Head.Text = My.Settings.Total_Head
                        ' Only this branch writes slot 1's points after the pot update. The sum
                        ' above reads the stored points directly, not this box, so the order does
                        ' not change the pot.
                        Form1.Box_Opc1_Value.Text = My.Settings.Pregunta4_Rta1_Ptos
                    Else
                        If Label_Pregunta.Text = My.Settings.Pregunta5 Then
                            Form1.Box_Opc1.Text = My.Settings.Pregunta5_Rta1
                            Form1.Box_Opc1_Value.Text = My.Settings.Pregunta5_Rta1_Ptos
                            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta5_Rta1_Ptos)
                            My.Settings.Total_Head = Suma
                            My.Settings.Save()
                            Form1.Box_Head.Text = My.Settings.Total_Head
                        Else
                            If Label_Pregunta.Text = My.Settings.Pregunta6 Then
                                Form1.Box_Opc1.Text = My.Settings.Pregunta6_Rta1
                                Form1.Box_Opc1_Value.Text = My.Settings.Pregunta6_Rta1_Ptos
                                Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta6_Rta1_Ptos)
                                My.Settings.Total_Head = Suma
                                My.Settings.Save()
                                Form1.Box_Head.Text = My.Settings.Total_Head
                            Else
                                If Label_Pregunta.Text = My.Settings.Pregunta7 Then
                                    Form1.Box_Opc1.Text = My.Settings.Pregunta7_Rta1
                                    Form1.Box_Opc1_Value.Text = My.Settings.Pregunta7_Rta1_Ptos
                                    Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta7_Rta1_Ptos)
                                    My.Settings.Total_Head = Suma
                                    My.Settings.Save()
                                    Form1.Box_Head.Text = My.Settings.Total_Head
                                Else
                                    If Label_Pregunta.Text = My.Settings.Pregunta8 Then
                                        Form1.Box_Opc1.Text = My.Settings.Pregunta8_Rta1
                                        Form1.Box_Opc1_Value.Text = My.Settings.Pregunta8_Rta1_Ptos
                                        Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta8_Rta1_Ptos)
                                        My.Settings.Total_Head = Suma
                                        My.Settings.Save()
                                        Form1.Box_Head.Text = My.Settings.Total_Head
                                    Else
                                        If Label_Pregunta.Text = My.Settings.Pregunta9 Then
                                            Form1.Box_Opc1.Text = My.Settings.Pregunta9_Rta1
                                            Form1.Box_Opc1_Value.Text = My.Settings.Pregunta9_Rta1_Ptos
                                            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta9_Rta1_Ptos)
                                            My.Settings.Total_Head = Suma
                                            My.Settings.Save()
                                            Form1.Box_Head.Text = My.Settings.Total_Head
                                        Else
                                            If Label_Pregunta.Text = My.Settings.Pregunta10 Then
                                                Form1.Box_Opc1.Text = My.Settings.Pregunta10_Rta1
                                                Form1.Box_Opc1_Value.Text = My.Settings.Pregunta10_Rta1_Ptos
                                                Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta10_Rta1_Ptos)
                                                My.Settings.Total_Head = Suma
                                                My.Settings.Save()
                                                Form1.Box_Head.Text = My.Settings.Total_Head
                                            Else
                                                If Label_Pregunta.Text = My.Settings.Pregunta11 Then
                                                    Form1.Box_Opc1.Text = My.Settings.Pregunta11_Rta1
                                                    Form1.Box_Opc1_Value.Text = My.Settings.Pregunta11_Rta1_Ptos
                                                    Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta11_Rta1_Ptos)
                                                    My.Settings.Total_Head = Suma
                                                    My.Settings.Save()
                                                    Form1.Box_Head.Text = My.Settings.Total_Head
                                                Else
                                                    If Label_Pregunta.Text = My.Settings.Pregunta12 Then
                                                        Form1.Box_Opc1.Text = My.Settings.Pregunta12_Rta1
                                                        Form1.Box_Opc1_Value.Text = My.Settings.Pregunta12_Rta1_Ptos
                                                        Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta12_Rta1_Ptos)
                                                        My.Settings.Total_Head = Suma
                                                        My.Settings.Save()
                                                        Form1.Box_Head.Text = My.Settings.Total_Head
                                                    Else
                                                        If Label_Pregunta.Text = My.Settings.Pregunta13 Then
                                                            Form1.Box_Opc1.Text = My.Settings.Pregunta13_Rta1
                                                            Form1.Box_Opc1_Value.Text = My.Settings.Pregunta13_Rta1_Ptos
                                                            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta13_Rta1_Ptos)
                                                            My.Settings.Total_Head = Suma
                                                            My.Settings.Save()
                                                            Form1.Box_Head.Text = My.Settings.Total_Head
                                                        Else
                                                            If Label_Pregunta.Text = My.Settings.Pregunta14 Then
                                                                Form1.Box_Opc1.Text = My.Settings.Pregunta14_Rta1
                                                                Form1.Box_Opc1_Value.Text = My.Settings.Pregunta14_Rta1_Ptos
                                                                Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta14_Rta1_Ptos)
                                                                My.Settings.Total_Head = Suma
                                                                My.Settings.Save()
                                                                Form1.Box_Head.Text = My.Settings.Total_Head
                                                            Else
                                                                If Label_Pregunta.Text = My.Settings.Pregunta15 Then
                                                                    Form1.Box_Opc1.Text = My.Settings.Pregunta15_Rta1
                                                                    Form1.Box_Opc1_Value.Text = My.Settings.Pregunta15_Rta1_Ptos
                                                                    Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta15_Rta1_Ptos)
                                                                    My.Settings.Total_Head = Suma
                                                                    My.Settings.Save()
                                                                    Form1.Box_Head.Text = My.Settings.Total_Head
                                                                Else
                                                                    If Label_Pregunta.Text = My.Settings.Pregunta16 Then
                                                                        Form1.Box_Opc1.Text = My.Settings.Pregunta16_Rta1
                                                                        Form1.Box_Opc1_Value.Text = My.Settings.Pregunta16_Rta1_Ptos
                                                                        Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta16_Rta1_Ptos)
                                                                        My.Settings.Total_Head = Suma
                                                                        My.Settings.Save()
                                                                        Form1.Box_Head.Text = My.Settings.Total_Head
                                                                    Else
                                                                        If Label_Pregunta.Text = My.Settings.Pregunta17 Then
                                                                            Form1.Box_Opc1.Text = My.Settings.Pregunta17_Rta1
                                                                            Form1.Box_Opc1_Value.Text = My.Settings.Pregunta17_Rta1_Ptos
                                                                            Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta17_Rta1_Ptos)
                                                                            My.Settings.Total_Head = Suma
                                                                            My.Settings.Save()
                                                                            Form1.Box_Head.Text = My.Settings.Total_Head
                                                                        Else
                                                                            If Label_Pregunta.Text = My.Settings.Pregunta18 Then
                                                                                Form1.Box_Opc1.Text = My.Settings.Pregunta18_Rta1
                                                                                Form1.Box_Opc1_Value.Text = My.Settings.Pregunta18_Rta1_Ptos
                                                                                Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta18_Rta1_Ptos)
                                                                                My.Settings.Total_Head = Suma
                                                                                My.Settings.Save()
                                                                                Form1.Box_Head.Text = My.Settings.Total_Head
                                                                            Else
                                                                                If Label_Pregunta.Text = My.Settings.Pregunta19 Then
                                                                                    Form1.Box_Opc1.Text = My.Settings.Pregunta19_Rta1
                                                                                    Form1.Box_Opc1_Value.Text = My.Settings.Pregunta19_Rta1_Ptos
                                                                                    Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta19_Rta1_Ptos)
                                                                                    My.Settings.Total_Head = Suma
                                                                                    My.Settings.Save()
                                                                                    Form1.Box_Head.Text = My.Settings.Total_Head
                                                                                Else
                                                                                    ' If the label matches none of the twenty questions,
                                                                                    ' slot 1 and the pot stay unchanged. The button is
                                                                                    ' still disabled, and the sound, turn and payout
                                                                                    ' steps below still run.
                                                                                    If Label_Pregunta.Text = My.Settings.Pregunta20 Then
                                                                                        Form1.Box_Opc1.Text = My.Settings.Pregunta20_Rta1
                                                                                        Form1.Box_Opc1_Value.Text = My.Settings.Pregunta20_Rta1_Ptos
                                                                                        Suma = Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta20_Rta1_Ptos)
                                                                                        My.Settings.Total_Head = Suma
                                                                                        My.Settings.Save()
                                                                                        Form1.Box_Head.Text = My.Settings.Total_Head
                                                                                    End If
                                                                                End If
                                                                            End If
                                                                        End If
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' In steal mode, once the round's points have been given out, later reveals only blank the
        ' pot, saved and shown, and play the other sound. A board pot of "0" then fails the payout
        ' tests below, so no team is paid twice.
        If My.Settings.Puntos_Asignados > 0 And My.Settings.Robo = 2 Then
            My.Settings.Total_Head = 0
            My.Settings.Save()
            Form1.Box_Head.Text = "0"
            My.Computer.Audio.Play(My.Resources.respuesta_wawawa, AudioPlayMode.Background)
        Else
            ' Outside the steal-after-payout case, the pot stays as grown, both team buttons are
            ' turned back on and the normal answer sound plays without blocking the handler.
            Btn_Left.Enabled = True
            Btn_Right.Enabled = True
            My.Computer.Audio.Play(My.Resources.respuesta1, AudioPlayMode.Background)

        End If


        ' Turno counts reveals and is saved at once. Because it moves past 2 here, the light swap
        ' at the top fires only on a click that finds it at exactly 2, unless it is set back.
        My.Settings.Turno = My.Settings.Turno + 1
        My.Settings.Save()
        ' Steal payout to the left team: with Robo = 2 and the left light on, the whole board pot
        ' is added to Total_Left and cleared. The four payout tests form one Else chain, so a
        ' single click pays at most one team.
        If (My.Settings.Robo = 2 And Form1.Foco_Verde_Izquierda.Visible = True) And Val(Form1.Box_Head.Text <> 0) Then
            ' All four payout branches disable both team buttons, undoing the enabling done
            ' earlier on the same click.
            Btn_Right.Enabled = False
            Btn_Left.Enabled = False
            ' Val turns the pot text into a number before it is added: Total_Left 100 and a pot
            ' reading "65" give 165, which is saved and then shown in Box_Left.
            My.Settings.Total_Left = My.Settings.Total_Left + Val(Form1.Box_Head.Text)
            My.Settings.Save()
            Form1.Box_Left.Text = My.Settings.Total_Left
            ' The pot is cleared only after the team total has been saved, so a later reveal
            ' builds the pot up from 0 again.
            My.Settings.Total_Head = 0
            My.Settings.Save()
            Form1.Box_Head.Text = My.Settings.Total_Head
            ' Puntos_Asignados counts payouts. Once it is above 0, later reveals in steal mode
            ' take the blanking branch before this block instead of growing the pot.
            My.Settings.Puntos_Asignados = My.Settings.Puntos_Asignados + 1
            My.Settings.Save()
            ' Timer_Completado is started only in the payout branches, so it starts only on a
            ' click that actually paid a team.
            Timer_Completado.Start()
        Else
            ' Steal payout to the right team when the right light is on. The left light is tested
            ' first, so if both lights were visible the left team would be paid.
            If (My.Settings.Robo = 2 And Form1.Foco_Verde_Derecha.Visible = True) And Val(Form1.Box_Head.Text <> 0) Then
                Btn_Right.Enabled = False
                Btn_Left.Enabled = False
                My.Settings.Total_Right = My.Settings.Total_Right + Val(Form1.Box_Head.Text)
                My.Settings.Save()
                Form1.Box_Right.Text = My.Settings.Total_Right
                My.Settings.Total_Head = 0
                My.Settings.Save()
                Form1.Box_Head.Text = My.Settings.Total_Head
                My.Settings.Puntos_Asignados = My.Settings.Puntos_Asignados + 1
                My.Settings.Save()
                Timer_Completado.Start()
            Else
                ' With Robo = 1, a payout happens only when all five board slots show something
                ' other than the digits "1" to "5" they are compared with. For example, if slot 1
                ' holds answer text but slot 3 still reads "3", there is no payout and the pot
                ' stays on the board. Once the test passes, the right light is tested first.
                If (My.Settings.Robo = 1 And Form1.Box_Opc1.Text <> "1" And Form1.Box_Opc2.Text <> "2" And Form1.Box_Opc3.Text <> "3" And Form1.Box_Opc4.Text <> "4" And Form1.Box_Opc5.Text <> "5") And Form1.Foco_Verde_Derecha.Visible = True And Val(Form1.Box_Head.Text <> 0) Then
                    Btn_Right.Enabled = False
                    Btn_Left.Enabled = False
                    My.Settings.Total_Right = My.Settings.Total_Right + Val(Form1.Box_Head.Text)
                    My.Settings.Save()
                    Form1.Box_Right.Text = My.Settings.Total_Right
                    My.Settings.Total_Head = 0
                    My.Settings.Save()
                    Form1.Box_Head.Text = My.Settings.Total_Head
                    My.Settings.Puntos_Asignados = My.Settings.Puntos_Asignados + 1
                    My.Settings.Save()
                    Timer_Completado.Start()
                Else
                    ' Left-team counterpart, reached only when the right-team test above fails. It
                    ' credits Total_Left, clears the pot, counts the payout and starts
                    ' Timer_Completado, just as the branches above do.
                    If (My.Settings.Robo = 1 And Form1.Box_Opc1.Text <> "1" And Form1.Box_Opc2.Text <> "2" And Form1.Box_Opc3.Text <> "3" And Form1.Box_Opc4.Text <> "4" And Form1.Box_Opc5.Text <> "5") And Form1.Foco_Verde_Izquierda.Visible = True And Val(Form1.Box_Head.Text <> 0) Then
                        Btn_Right.Enabled = False
                        Btn_Left.Enabled = False
                        My.Settings.Total_Left = My.Settings.Total_Left + Val(Form1.Box_Head.Text)
                        My.Settings.Save()
                        Form1.Box_Left.Text = My.Settings.Total_Left
                        My.Settings.Total_Head = 0
                        My.Settings.Save()
                        Form1.Box_Head.Text = My.Settings.Total_Head
                        My.Settings.Puntos_Asignados = My.Settings.Puntos_Asignados + 1
                        My.Settings.Save()
                        Timer_Completado.Start()
                    End If
                End If
            End If
        End If

    End Sub

End Class
