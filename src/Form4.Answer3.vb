' Reveals the current question's third answer: the question label's text picks one of twenty
' stored questions, whose third answer text and points are copied to Form1's board and added to
' the running sum in Box_Head (the pot). Every running total lives in My.Settings and is saved
' right after each change. Turno, Robo and Puntos_Asignados, together with which green light is
' visible, decide whether the lights swap, which sound plays, and whether the pot moves to the
' left or right total. With Option Compare Text, the = and <> string tests here ignore letter
' case.
Option Compare Text


Partial Public Class Form4
	Private Sub Btn_Answer3_Click(sender As Object, e As EventArgs) Handles Btn_Answer3.Click
		' Started on every click, before the button is disabled and whether or not any question
		' matches.
		Timer_Resize3.Start()
		' On the second turn, if either the fourth or fifth answer button is already disabled, the
		' visible green light flips to the other side; the ElseIf keeps the second test from
		' undoing a flip made by the first in the same click.
		If My.Settings.Turno = 2 And Form1.Foco_Verde_Derecha.Visible = True And _
			(Btn_Answer4.Enabled = False Or Btn_Answer5.Enabled = False) Then
			Form1.Foco_Verde_Derecha.Visible = False
			Form1.Foco_Verde_Izquierda.Visible = True
		ElseIf My.Settings.Turno = 2 And Form1.Foco_Verde_Izquierda.Visible = True And _
			(Btn_Answer4.Enabled = False Or Btn_Answer5.Enabled = False) Then
			Form1.Foco_Verde_Derecha.Visible = True
			Form1.Foco_Verde_Izquierda.Visible = False
		End If
		' Disabling the button stops the same answer from being revealed, and its points added to
		' the pot, a second time.
		Btn_Answer3.Enabled = False
		' Questions are tried in order from 1 to 20, and only the first whose stored text equals
		' the label is used; if two settings hold the same text, the lower number wins.
		If Label_Pregunta.Text = My.Settings.Pregunta1 Then
			Form1.Box_Opc3.Text = My.Settings.Pregunta1_Rta3
			Form1.Box_Opc3_Value.Text = My.Settings.Pregunta1_Rta3_Ptos
			' Val reads the leading number of each text and yields 0 for text with none, so a
			' blank pot counts as zero; for example, a pot of "25" plus points of "18" gives Suma
			' 43.
			Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta1_Rta3_Ptos))
			' The sum goes into the setting and is saved before the box is rewritten from it, so
			' the stored pot and the shown pot stay equal.
			My.Settings.Total_Head = Suma
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head
		ElseIf Label_Pregunta.Text = My.Settings.Pregunta2 Then
			Form1.Box_Opc3.Text = My.Settings.Pregunta2_Rta3
			Form1.Box_Opc3_Value.Text = My.Settings.Pregunta2_Rta3_Ptos
			Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta2_Rta3_Ptos))
			My.Settings.Total_Head = Suma
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head
		ElseIf Label_Pregunta.Text = My.Settings.Pregunta3 Then
			Form1.Box_Opc3.Text = My.Settings.Pregunta3_Rta3
			Form1.Box_Opc3_Value.Text = My.Settings.Pregunta3_Rta3_Ptos
			Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta3_Rta3_Ptos))
			My.Settings.Total_Head = Suma
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head
		ElseIf Label_Pregunta.Text = My.Settings.Pregunta4 Then
			Form1.Box_Opc3.Text = My.Settings.Pregunta4_Rta3
			Form1.Box_Opc3_Value.Text = My.Settings.Pregunta4_Rta3_Ptos
			Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta4_Rta3_Ptos))
			My.Settings.Total_Head = Suma
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head
		ElseIf Label_Pregunta.Text = My.Settings.Pregunta5 Then
			Form1.Box_Opc3.Text = My.Settings.Pregunta5_Rta3
			Form1.Box_Opc3_Value.Text = My.Settings.Pregunta5_Rta3_Ptos
			Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta5_Rta3_Ptos))
			My.Settings.Total_Head = Suma
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head
		ElseIf Label_Pregunta.Text = My.Settings.Pregunta6 Then
			Form1.Box_Opc3.Text = My.Settings.Pregunta6_Rta3
			Form1.Box_Opc3_Value.Text = My.Settings.Pregunta6_Rta3_Ptos
			Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta6_Rta3_Ptos))
			My.Settings.Total_Head = Suma
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head
		ElseIf Label_Pregunta.Text = My.Settings.Pregunta7 Then
			Form1.Box_Opc3.Text = My.Settings.Pregunta7_Rta3
			Form1.Box_Opc3_Value.Text = My.Settings.Pregunta7_Rta3_Ptos
			Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta7_Rta3_Ptos))
			My.Settings.Total_Head = Suma
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head
		ElseIf Label_Pregunta.Text = My.Settings.Pregunta8 Then
			Form1.Box_Opc3.Text = My.Settings.Pregunta8_Rta3
			Form1.Box_Opc3_Value.Text = My.Settings.Pregunta8_Rta3_Ptos
			Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta8_Rta3_Ptos))
			My.Settings.Total_Head = Suma
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head
		ElseIf Label_Pregunta.Text = My.Settings.Pregunta9 Then
			Form1.Box_Opc3.Text = My.Settings.Pregunta9_Rta3
			Form1.Box_Opc3_Value.Text = My.Settings.Pregunta9_Rta3_Ptos
			Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta9_Rta3_Ptos))
			My.Settings.Total_Head = Suma
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head
		ElseIf Label_Pregunta.Text = My.Settings.Pregunta10 Then
			Form1.Box_Opc3.Text = My.Settings.Pregunta10_Rta3
			Form1.Box_Opc3_Value.Text = My.Settings.Pregunta10_Rta3_Ptos
			Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta10_Rta3_Ptos))
			My.Settings.Total_Head = Suma
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head
		ElseIf Label_Pregunta.Text = My.Settings.Pregunta11 Then
			Form1.Box_Opc3.Text = My.Settings.Pregunta11_Rta3
			Form1.Box_Opc3_Value.Text = My.Settings.Pregunta11_Rta3_Ptos
			Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta11_Rta3_Ptos))
			My.Settings.Total_Head = Suma
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head
		ElseIf Label_Pregunta.Text = My.Settings.Pregunta12 Then
			Form1.Box_Opc3.Text = My.Settings.Pregunta12_Rta3
			Form1.Box_Opc3_Value.Text = My.Settings.Pregunta12_Rta3_Ptos
			Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta12_Rta3_Ptos))
			My.Settings.Total_Head = Suma
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head
		ElseIf Label_Pregunta.Text = My.Settings.Pregunta13 Then
			Form1.Box_Opc3.Text = My.Settings.Pregunta13_Rta3
			Form1.Box_Opc3_Value.Text = My.Settings.Pregunta13_Rta3_Ptos
			Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta13_Rta3_Ptos))
			My.Settings.Total_Head = Suma
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head
		ElseIf Label_Pregunta.Text = My.Settings.Pregunta14 Then
			Form1.Box_Opc3.Text = My.Settings.Pregunta14_Rta3
			Form1.Box_Opc3_Value.Text = My.Settings.Pregunta14_Rta3_Ptos
			Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta14_Rta3_Ptos))
			My.Settings.Total_Head = Suma
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head
		ElseIf Label_Pregunta.Text = My.Settings.Pregunta15 Then
			Form1.Box_Opc3.Text = My.Settings.Pregunta15_Rta3
			Form1.Box_Opc3_Value.Text = My.Settings.Pregunta15_Rta3_Ptos
			Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta15_Rta3_Ptos))
			My.Settings.Total_Head = Suma
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head
		ElseIf Label_Pregunta.Text = My.Settings.Pregunta16 Then
			Form1.Box_Opc3.Text = My.Settings.Pregunta16_Rta3
			Form1.Box_Opc3_Value.Text = My.Settings.Pregunta16_Rta3_Ptos
			Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta16_Rta3_Ptos))
			My.Settings.Total_Head = Suma
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head
		ElseIf Label_Pregunta.Text = My.Settings.Pregunta17 Then
			Form1.Box_Opc3.Text = My.Settings.Pregunta17_Rta3
			Form1.Box_Opc3_Value.Text = My.Settings.Pregunta17_Rta3_Ptos
			Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta17_Rta3_Ptos))
			My.Settings.Total_Head = Suma
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head
		ElseIf Label_Pregunta.Text = My.Settings.Pregunta18 Then
			Form1.Box_Opc3.Text = My.Settings.Pregunta18_Rta3
			Form1.Box_Opc3_Value.Text = My.Settings.Pregunta18_Rta3_Ptos
			Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta18_Rta3_Ptos))
			My.Settings.Total_Head = Suma
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head
		ElseIf Label_Pregunta.Text = My.Settings.Pregunta19 Then
			Form1.Box_Opc3.Text = My.Settings.Pregunta19_Rta3
			Form1.Box_Opc3_Value.Text = My.Settings.Pregunta19_Rta3_Ptos
			Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta19_Rta3_Ptos))
			My.Settings.Total_Head = Suma
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head
		ElseIf Label_Pregunta.Text = My.Settings.Pregunta20 Then
			Form1.Box_Opc3.Text = My.Settings.Pregunta20_Rta3
			Form1.Box_Opc3_Value.Text = My.Settings.Pregunta20_Rta3_Ptos
			Suma = (Val(Form1.Box_Head.Text) + Val(My.Settings.Pregunta20_Rta3_Ptos))
			My.Settings.Total_Head = Suma
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head
		End If

		' When Robo is 2 and Puntos_Asignados is above zero, the pot is cleared and the other
		' sound plays; the left and right buttons are not enabled in this case, and any award
		' below then adds nothing.
		If My.Settings.Puntos_Asignados > 0 And My.Settings.Robo = 2 Then
			My.Settings.Total_Head = 0
			My.Settings.Save()
			Form1.Box_Head.Text = "0"
			' Background play returns at once, so the rest of the handler runs while the sound
			' plays.
			My.Computer.Audio.Play((My.Resources.respuesta_wawawa), AudioPlayMode.Background)
		Else
			' Otherwise both side buttons are enabled; an award branch below may disable them
			' again in this same click.
			Btn_Left.Enabled = True
			Btn_Right.Enabled = True
			My.Computer.Audio.Play((My.Resources.respuesta), AudioPlayMode.Background)
		End If
		' Turno is counted up on every click, after the light swap above has read it, so the swap
		' only sees the value from before this answer.
		My.Settings.Turno = My.Settings.Turno + 1
		My.Settings.Save()

		' Branches are tried in order. With Robo 2 the left light is checked before the right, but
		' with Robo 1 the right comes first, so if both lights were visible the two modes would
		' pay different sides.
		If My.Settings.Robo = 2 And Form1.Foco_Verde_Izquierda.Visible = True And Val(Form1.Box_Head.Text <> 0) Then
			Btn_Right.Enabled = False
			Btn_Left.Enabled = False
			' The pot's value is added to the left total, which is saved and shown in Box_Left;
			' for example, a left total of 100 and a pot of 43 give 143.
			My.Settings.Total_Left = My.Settings.Total_Left + Val(Form1.Box_Head.Text)
			My.Settings.Save()
			Form1.Box_Left.Text = My.Settings.Total_Left

			' The pot is then zeroed both in settings and on screen, so the same points cannot be
			' paid out twice.
			My.Settings.Total_Head = 0
			My.Settings.Save()
			Form1.Box_Head.Text = My.Settings.Total_Head

			' Puntos_Asignados counts how many times a pot has been paid; once it is above zero, a
			' later click with Robo 2 takes the clearing branch near the top instead of enabling
			' the side buttons.
			My.Settings.Puntos_Asignados = My.Settings.Puntos_Asignados + 1
			My.Settings.Save()
			' Timer_Completado is started only after the totals and the counter have been saved.
			Timer_Completado.Start()
		ElseIf My.Settings.Robo = 2 And Form1.Foco_Verde_Derecha.Visible = True And Val(Form1.Box_Head.Text <> 0) Then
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
		ElseIf My.Settings.Robo = 1 And (Form1.Box_Opc1.Text <> "1" And Form1.Box_Opc2.Text <> "2" And Form1.Box_Opc3.Text <> "3" And Form1.Box_Opc4.Text <> "4" And Form1.Box_Opc5.Text <> "5") And Form1.Foco_Verde_Derecha.Visible = True And Val(Form1.Box_Head.Text <> 0) Then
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
		ElseIf My.Settings.Robo = 1 And (Form1.Box_Opc1.Text <> "1" And Form1.Box_Opc2.Text <> "2" And Form1.Box_Opc3.Text <> "3" And Form1.Box_Opc4.Text <> "4" And Form1.Box_Opc5.Text <> "5") And Form1.Foco_Verde_Izquierda.Visible = True And Val(Form1.Box_Head.Text <> 0) Then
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
			' Each of the four paying branches ends by starting this timer, and the ElseIf chain
			' means it is started at most once per click.
			Timer_Completado.Start()
		End If

	End Sub

End Class
