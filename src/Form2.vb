''' <summary>
''' Settings editor with two independent save groups. The title and team names are stored by the
''' first Guardar button, and the selected round by the second. Each of the twenty rounds is kept as
''' eleven settings: the question, five answers and five points values.
''' </summary>
Public Class Form2

    ''' <summary>
    ''' Applies and stores the game title and both team names together. The new text shows on Form1
    ''' at once, so the main window does not need to be reopened.
    ''' </summary>
    Private Sub Btn_Config_Save_Title_Click(sender As Object, e As EventArgs) Handles Btn_Config_Save_Title.Click
        ' The title is copied into the in-memory settings exactly as typed. There is no trim and
        ' no empty check, so a blank box stores a blank title and Form1 then shows an empty label.
        My.Settings.Title = Box_Config_Title.Text
        ' Team 1's name is read from the same box that also feeds its Form1 label below. Once
        ' these lines have run, the stored name and the shown name are the same string.
        My.Settings.Equipo1_Name = Box_Config_Equipo1.Text
        ' Team 2 follows the same path. All three setting writes share the single Save call at the
        ' end of this handler, with no separate save for each name.
        My.Settings.Equipo2_Name = Box_Config_Equipo2.Text
        ' The labels on Form1 change before Save runs. If Save throws, the main window and the
        ' in-memory settings already hold the new text while the stored file still has the old
        ' values.
        Form1.Label_Title.Text = Box_Config_Title.Text
        ' Form1 here is the Visual Basic default instance of that form, so these are the labels of
        ' that instance that change. The text comes from the boxes rather than being read back
        ' from My.Settings, though both hold the same string at this point.
        Form1.Label_Equipo1_Name.Text = Box_Config_Equipo1.Text
        ' Team 2's label is the last one set. Nothing in this handler changes label size or
        ' layout, so a longer name is shown with whatever layout the label already has.
        Form1.Label_Equipo2_Name.Text = Box_Config_Equipo2.Text
        ' Persists the per-user settings so the title and team names survive a restart. Before
        ' this call, the new values live only in memory.
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Fills the title and team boxes from the stored settings. The boxes therefore show what was
    ''' last saved rather than the designer's default text.
    ''' </summary>
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Until a Save has stored a value, My.Settings returns the default recorded for each
        ' setting. The first run therefore shows those defaults, and later loads show whatever the
        ' title handler last stored.
        Box_Config_Title.Text = My.Settings.Title
        ' Only the boxes are filled here. Form1's labels are not touched on load, so they change
        ' only when the title Guardar button runs.
        Box_Config_Equipo1.Text = My.Settings.Equipo1_Name
        ' These three reads happen on every load whatever the round list shows. The round boxes
        ' below, by contrast, depend on SelectedIndex.
        Box_Config_Equipo2.Text = My.Settings.Equipo2_Name

        ' This chain of twenty branches mirrors the selection handler. Its round branches apply
        ' only if a round is already selected when the form loads.
        If ListBox_Rondas.SelectedIndex = 0 Then
            ' Index 0 is the first list item and reads the Pregunta1 group. The matched branches
            ' set only Text and never Enabled, so each box and the round save button keep whatever
            ' Enabled state they already have when a round is preselected.
            Box_Config_Pregunta.Text = My.Settings.Pregunta1
            Box_Config_Rta1.Text = My.Settings.Pregunta1_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta1_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta1_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta1_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta1_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta1_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta1_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta1_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta1_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta1_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 1 Then
            ' Index 1 loads Pregunta2. Because the chain is ElseIf, at most one branch runs, and
            ' SelectedIndex is read again for each test until one matches.
            Box_Config_Pregunta.Text = My.Settings.Pregunta2
            Box_Config_Rta1.Text = My.Settings.Pregunta2_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta2_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta2_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta2_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta2_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta2_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta2_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta2_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta2_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta2_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 2 Then
            ' Index 2 loads Pregunta3. The question box gets the question, and answer box k gets
            ' Rta k of the same round, so the boxes on screen must stay paired with these setting
            ' names.
            Box_Config_Pregunta.Text = My.Settings.Pregunta3
            Box_Config_Rta1.Text = My.Settings.Pregunta3_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta3_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta3_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta3_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta3_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta3_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta3_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta3_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta3_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta3_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 3 Then
            ' Index 3 loads Pregunta4. The five points settings go straight into Text, so whatever
            ' was stored for them, including an empty string, is what the points boxes show.
            Box_Config_Pregunta.Text = My.Settings.Pregunta4
            Box_Config_Rta1.Text = My.Settings.Pregunta4_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta4_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta4_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta4_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta4_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta4_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta4_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta4_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta4_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta4_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 4 Then
            ' Index 4 loads Pregunta5. Each branch of this chain reads the same eleven name
            ' suffixes: the bare question, Rta1 to Rta5, and Rta1_Ptos to Rta5_Ptos.
            Box_Config_Pregunta.Text = My.Settings.Pregunta5
            Box_Config_Rta1.Text = My.Settings.Pregunta5_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta5_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta5_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta5_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta5_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta5_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta5_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta5_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta5_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta5_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 5 Then
            ' Index 5 loads Pregunta6, the sixth list item. Adding a twelfth field per round means
            ' adding it to this branch and its nineteen siblings, to the selection handler and to
            ' the round save handler.
            Box_Config_Pregunta.Text = My.Settings.Pregunta6
            Box_Config_Rta1.Text = My.Settings.Pregunta6_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta6_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta6_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta6_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta6_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta6_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta6_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta6_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta6_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta6_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 6 Then
            ' Index 6 loads Pregunta7. Each assignment replaces the box text outright, so any text
            ' the box held before load is gone after this branch.
            Box_Config_Pregunta.Text = My.Settings.Pregunta7
            Box_Config_Rta1.Text = My.Settings.Pregunta7_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta7_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta7_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta7_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta7_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta7_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta7_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta7_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta7_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta7_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 7 Then
            ' Index 7 loads Pregunta8. This method only reads settings, so loading a round never
            ' changes or saves a stored value.
            Box_Config_Pregunta.Text = My.Settings.Pregunta8
            Box_Config_Rta1.Text = My.Settings.Pregunta8_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta8_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta8_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta8_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta8_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta8_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta8_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta8_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta8_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta8_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 8 Then
            ' Index 8 loads Pregunta9. The number in the setting name is one more than the index
            ' tested, here 8 + 1 = 9.
            Box_Config_Pregunta.Text = My.Settings.Pregunta9
            Box_Config_Rta1.Text = My.Settings.Pregunta9_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta9_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta9_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta9_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta9_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta9_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta9_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta9_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta9_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta9_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 9 Then
            ' Index 9 loads Pregunta10, the first two-digit group. The names are not zero-padded,
            ' so Pregunta10 simply follows Pregunta9 with no special case.
            Box_Config_Pregunta.Text = My.Settings.Pregunta10
            Box_Config_Rta1.Text = My.Settings.Pregunta10_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta10_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta10_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta10_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta10_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta10_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta10_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta10_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta10_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta10_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 10 Then
            ' Index 10 loads Pregunta11. Reads come from the in-memory settings object, so a value
            ' already written in this session shows here whether or not its Save succeeded.
            Box_Config_Pregunta.Text = My.Settings.Pregunta11
            Box_Config_Rta1.Text = My.Settings.Pregunta11_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta11_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta11_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta11_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta11_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta11_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta11_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta11_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta11_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta11_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 11 Then
            ' Index 11 loads Pregunta12. The question is assigned first and the points last, but
            ' each box is set on its own, so this order does not change the result.
            Box_Config_Pregunta.Text = My.Settings.Pregunta12
            Box_Config_Rta1.Text = My.Settings.Pregunta12_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta12_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta12_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta12_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta12_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta12_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta12_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta12_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta12_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta12_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 12 Then
            ' Index 12 loads Pregunta13. The setting names here must match those in the index 12
            ' branches of the other two handlers, or a round would save to one group and load from
            ' another.
            Box_Config_Pregunta.Text = My.Settings.Pregunta13
            Box_Config_Rta1.Text = My.Settings.Pregunta13_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta13_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta13_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta13_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta13_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta13_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta13_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta13_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta13_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta13_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 13 Then
            ' Index 13 loads Pregunta14. No branch checks whether the stored question is empty, so
            ' a round that was never filled in loads as blank boxes.
            Box_Config_Pregunta.Text = My.Settings.Pregunta14
            Box_Config_Rta1.Text = My.Settings.Pregunta14_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta14_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta14_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta14_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta14_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta14_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta14_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta14_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta14_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta14_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 14 Then
            ' Index 14 loads Pregunta15, the fifteenth list item. It reads the same eleven fields
            ' in the same order as its neighbours.
            Box_Config_Pregunta.Text = My.Settings.Pregunta15
            Box_Config_Rta1.Text = My.Settings.Pregunta15_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta15_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta15_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta15_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta15_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta15_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta15_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta15_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta15_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta15_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 15 Then
            ' Index 15 loads Pregunta16. Answers go into the answer boxes and points into the
            ' separate points boxes, so each answer and its points stay in the same slot, 1 to 5.
            Box_Config_Pregunta.Text = My.Settings.Pregunta16
            Box_Config_Rta1.Text = My.Settings.Pregunta16_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta16_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta16_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta16_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta16_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta16_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta16_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta16_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta16_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta16_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 16 Then
            ' Index 16 loads Pregunta17. For example, box Rta4_Ptos shows Pregunta17_Rta4_Ptos,
            ' the points paired with the fourth answer of this round.
            Box_Config_Pregunta.Text = My.Settings.Pregunta17
            Box_Config_Rta1.Text = My.Settings.Pregunta17_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta17_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta17_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta17_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta17_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta17_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta17_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta17_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta17_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta17_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 17 Then
            ' Index 17 loads Pregunta18. As elsewhere in this chain, the eleven reads touch no
            ' other round's settings.
            Box_Config_Pregunta.Text = My.Settings.Pregunta18
            Box_Config_Rta1.Text = My.Settings.Pregunta18_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta18_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta18_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta18_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta18_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta18_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta18_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta18_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta18_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta18_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 18 Then
            ' Index 18 loads Pregunta19, the second-to-last round this chain handles.
            Box_Config_Pregunta.Text = My.Settings.Pregunta19
            Box_Config_Rta1.Text = My.Settings.Pregunta19_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta19_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta19_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta19_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta19_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta19_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta19_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta19_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta19_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta19_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 19 Then
            ' Index 19 is the last round handled and loads Pregunta20. Any index above 19 falls
            ' through to the Else branch and is treated the same as no selection.
            Box_Config_Pregunta.Text = My.Settings.Pregunta20
            Box_Config_Rta1.Text = My.Settings.Pregunta20_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta20_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta20_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta20_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta20_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta20_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta20_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta20_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta20_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta20_Rta5_Ptos
        Else
            ' The designer never sets a selection, so when the form first loads SelectedIndex is
            ' -1 and this branch runs. Every round field is blanked and disabled, and the round
            ' save button is turned off, until the host picks a round from the list.
            Box_Config_Pregunta.Text = ""
            ' The boxes are blanked as well as disabled, so the greyed boxes show nothing rather
            ' than any earlier text. The round settings themselves are not changed here.
            Box_Config_Rta1.Text = ""
            Box_Config_Rta2.Text = ""
            Box_Config_Rta3.Text = ""
            Box_Config_Rta4.Text = ""
            Box_Config_Rta5.Text = ""
            ' The points boxes are cleared too. These empty strings are display only: picking a
            ' round reloads every box in the same handler that turns the save button back on.
            Box_Config_Rta1_Ptos.Text = ""
            Box_Config_Rta2_Ptos.Text = ""
            Box_Config_Rta3_Ptos.Text = ""
            Box_Config_Rta4_Ptos.Text = ""
            Box_Config_Rta5_Ptos.Text = ""
            ' Disabling starts with the question box. The selection handler re-enables these same
            ' eleven boxes and the button, so both lists of controls must name the same controls.
            Box_Config_Pregunta.Enabled = False
            Box_Config_Rta1.Enabled = False
            Box_Config_Rta2.Enabled = False
            Box_Config_Rta3.Enabled = False
            Box_Config_Rta4.Enabled = False
            Box_Config_Rta5.Enabled = False
            ' The points boxes are disabled together with the answer boxes. The eleven boxes only
            ' change Enabled together, here and in the selection handler, never one at a time.
            Box_Config_Rta1_Ptos.Enabled = False
            Box_Config_Rta2_Ptos.Enabled = False
            Box_Config_Rta3_Ptos.Enabled = False
            Box_Config_Rta4_Ptos.Enabled = False
            Box_Config_Rta5_Ptos.Enabled = False
            ' With the button disabled, a click cannot reach the round save handler while nothing
            ' is selected.
            Btn_Config_Save_Rtas.Enabled = False
        End If



    End Sub

    ''' <summary>
    ''' Runs however the window is closed, by the close box or in code. It turns Form1 and Form4
    ''' back on so they accept input again.
    ''' </summary>
    Private Sub Form2_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' Form1 here is the Visual Basic default instance. Setting Enabled to True on a form that
        ' is already enabled has no effect, so this line works whichever of the two forms was
        ' turned off.
        Form1.Enabled = True
        ' The order of these two property sets does not matter. Referring to a default instance
        ' that does not exist yet creates it, so this line also creates Form4 if it was never
        ' used.
        Form4.Enabled = True
    End Sub


    ''' <summary>
    ''' Picking a round reloads every box from the stored settings. Text typed for the previous
    ''' round is discarded without warning unless its Guardar button was pressed first.
    ''' </summary>
    Private Sub ListBox_Rondas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox_Rondas.SelectedIndexChanged
        ' Turns the editors back on first, because the load path leaves them disabled while no
        ' round is selected. This runs on any selection change, including one back to -1, and
        ' there is no Else below. In that case the boxes stay enabled and keep showing the last
        ' round loaded.
        Box_Config_Pregunta.Enabled = True
        ' The boxes are enabled before their text is loaded. Both steps run inside this one
        ' handler, so the form is not repainted between them.
        Box_Config_Rta1.Enabled = True
        Box_Config_Rta2.Enabled = True
        Box_Config_Rta3.Enabled = True
        Box_Config_Rta4.Enabled = True
        Box_Config_Rta5.Enabled = True
        ' These eleven Enabled lines mirror, box for box, the Enabled = False lines in the load
        ' handler's Else branch.
        Box_Config_Rta1_Ptos.Enabled = True
        Box_Config_Rta2_Ptos.Enabled = True
        Box_Config_Rta3_Ptos.Enabled = True
        Box_Config_Rta4_Ptos.Enabled = True
        Box_Config_Rta5_Ptos.Enabled = True
        ' The button is enabled on each selection change, and no shown code disables it again
        ' while the form stays open.
        Btn_Config_Save_Rtas.Enabled = True

        ' List index n maps to the settings group Pregunta(n+1). Index 0 is "Ronda 1" and
        ' Pregunta1, and index 19 is "Ronda 20" and Pregunta20. Adding, removing or reordering
        ' list items in the designer means changing the matching branches here, in the load
        ' handler and in the round save handler.
        If ListBox_Rondas.SelectedIndex = 0 Then
            ' Index 0 reloads Pregunta1 from My.Settings. After Guardar, switching away and back
            ' to this round shows exactly what was written.
            Box_Config_Pregunta.Text = My.Settings.Pregunta1
            Box_Config_Rta1.Text = My.Settings.Pregunta1_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta1_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta1_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta1_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta1_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta1_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta1_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta1_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta1_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta1_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 1 Then
            ' Index 1 reloads Pregunta2. Setting SelectedIndex from code also raises this event,
            ' so code can load a round just by selecting it.
            Box_Config_Pregunta.Text = My.Settings.Pregunta2
            Box_Config_Rta1.Text = My.Settings.Pregunta2_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta2_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta2_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta2_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta2_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta2_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta2_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta2_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta2_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta2_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 2 Then
            ' Index 2 reloads Pregunta3. These eleven reads are the same as in the load handler's
            ' index 2 branch, so both paths show the same text for a round.
            Box_Config_Pregunta.Text = My.Settings.Pregunta3
            Box_Config_Rta1.Text = My.Settings.Pregunta3_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta3_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta3_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta3_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta3_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta3_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta3_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta3_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta3_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta3_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 3 Then
            ' Index 3 reloads Pregunta4. Every branch assigns all eleven boxes, so no text from
            ' the previously selected round survives a switch.
            Box_Config_Pregunta.Text = My.Settings.Pregunta4
            Box_Config_Rta1.Text = My.Settings.Pregunta4_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta4_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta4_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta4_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta4_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta4_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta4_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta4_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta4_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta4_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 4 Then
            ' Index 4 reloads Pregunta5. The chain tests indexes in ascending order, so index 4 is
            ' found on the fifth comparison.
            Box_Config_Pregunta.Text = My.Settings.Pregunta5
            Box_Config_Rta1.Text = My.Settings.Pregunta5_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta5_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta5_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta5_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta5_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta5_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta5_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta5_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta5_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta5_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 5 Then
            ' Index 5 reloads Pregunta6. Selecting the sixth list item lands here.
            Box_Config_Pregunta.Text = My.Settings.Pregunta6
            Box_Config_Rta1.Text = My.Settings.Pregunta6_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta6_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta6_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta6_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta6_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta6_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta6_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta6_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta6_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta6_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 6 Then
            ' Index 6 reloads Pregunta7. If a stored value is empty, the matching box is simply
            ' left empty and stays editable.
            Box_Config_Pregunta.Text = My.Settings.Pregunta7
            Box_Config_Rta1.Text = My.Settings.Pregunta7_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta7_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta7_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta7_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta7_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta7_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta7_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta7_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta7_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta7_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 7 Then
            ' Index 7 reloads Pregunta8. This handler only reads settings and never calls Save.
            Box_Config_Pregunta.Text = My.Settings.Pregunta8
            Box_Config_Rta1.Text = My.Settings.Pregunta8_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta8_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta8_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta8_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta8_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta8_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta8_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta8_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta8_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta8_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 8 Then
            ' Index 8 reloads Pregunta9, following the same rule: index plus one, 8 + 1 = 9.
            Box_Config_Pregunta.Text = My.Settings.Pregunta9
            Box_Config_Rta1.Text = My.Settings.Pregunta9_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta9_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta9_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta9_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta9_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta9_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta9_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta9_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta9_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta9_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 9 Then
            ' Index 9 reloads Pregunta10. Its two-digit setting names need no special handling.
            Box_Config_Pregunta.Text = My.Settings.Pregunta10
            Box_Config_Rta1.Text = My.Settings.Pregunta10_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta10_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta10_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta10_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta10_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta10_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta10_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta10_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta10_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta10_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 10 Then
            ' Index 10 reloads Pregunta11. A value saved earlier in this session for this round is
            ' already in memory and appears here.
            Box_Config_Pregunta.Text = My.Settings.Pregunta11
            Box_Config_Rta1.Text = My.Settings.Pregunta11_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta11_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta11_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta11_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta11_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta11_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta11_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta11_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta11_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta11_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 11 Then
            ' Index 11 reloads Pregunta12. Each points box gets the points stored for the answer
            ' in the same slot.
            Box_Config_Pregunta.Text = My.Settings.Pregunta12
            Box_Config_Rta1.Text = My.Settings.Pregunta12_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta12_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta12_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta12_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta12_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta12_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta12_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta12_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta12_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta12_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 12 Then
            ' Index 12 reloads Pregunta13. These names must match the index 12 branch in the round
            ' save handler, or edits would be saved to a different round.
            Box_Config_Pregunta.Text = My.Settings.Pregunta13
            Box_Config_Rta1.Text = My.Settings.Pregunta13_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta13_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta13_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta13_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta13_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta13_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta13_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta13_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta13_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta13_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 13 Then
            ' Index 13 reloads Pregunta14. The eleven assignments are the same as in every other
            ' branch, with only the group number changed.
            Box_Config_Pregunta.Text = My.Settings.Pregunta14
            Box_Config_Rta1.Text = My.Settings.Pregunta14_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta14_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta14_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta14_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta14_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta14_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta14_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta14_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta14_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta14_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 14 Then
            ' Index 14 reloads Pregunta15, the fifteenth list item.
            Box_Config_Pregunta.Text = My.Settings.Pregunta15
            Box_Config_Rta1.Text = My.Settings.Pregunta15_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta15_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta15_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta15_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta15_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta15_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta15_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta15_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta15_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta15_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 15 Then
            ' Index 15 reloads Pregunta16. Its answer and points slots run 1 to 5 as in every
            ' other round.
            Box_Config_Pregunta.Text = My.Settings.Pregunta16
            Box_Config_Rta1.Text = My.Settings.Pregunta16_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta16_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta16_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta16_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta16_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta16_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta16_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta16_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta16_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta16_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 16 Then
            ' Index 16 reloads Pregunta17. For example, box Rta2 shows Pregunta17_Rta2.
            Box_Config_Pregunta.Text = My.Settings.Pregunta17
            Box_Config_Rta1.Text = My.Settings.Pregunta17_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta17_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta17_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta17_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta17_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta17_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta17_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta17_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta17_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta17_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 17 Then
            ' Index 17 reloads Pregunta18.
            Box_Config_Pregunta.Text = My.Settings.Pregunta18
            Box_Config_Rta1.Text = My.Settings.Pregunta18_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta18_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta18_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta18_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta18_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta18_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta18_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta18_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta18_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta18_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 18 Then
            ' Index 18 reloads Pregunta19.
            Box_Config_Pregunta.Text = My.Settings.Pregunta19
            Box_Config_Rta1.Text = My.Settings.Pregunta19_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta19_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta19_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta19_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta19_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta19_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta19_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta19_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta19_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta19_Rta5_Ptos
        ElseIf ListBox_Rondas.SelectedIndex = 19 Then
            ' Index 19 reloads Pregunta20. An index of 20 or more matches nothing here, so unlike
            ' the load handler the boxes stay enabled and keep the previous round's text.
            Box_Config_Pregunta.Text = My.Settings.Pregunta20
            Box_Config_Rta1.Text = My.Settings.Pregunta20_Rta1
            Box_Config_Rta2.Text = My.Settings.Pregunta20_Rta2
            Box_Config_Rta3.Text = My.Settings.Pregunta20_Rta3
            Box_Config_Rta4.Text = My.Settings.Pregunta20_Rta4
            Box_Config_Rta5.Text = My.Settings.Pregunta20_Rta5
            Box_Config_Rta1_Ptos.Text = My.Settings.Pregunta20_Rta1_Ptos
            Box_Config_Rta2_Ptos.Text = My.Settings.Pregunta20_Rta2_Ptos
            Box_Config_Rta3_Ptos.Text = My.Settings.Pregunta20_Rta3_Ptos
            Box_Config_Rta4_Ptos.Text = My.Settings.Pregunta20_Rta4_Ptos
            Box_Config_Rta5_Ptos.Text = My.Settings.Pregunta20_Rta5_Ptos
        End If



    End Sub

    ''' <summary>
    ''' Writes the eleven fields of the selected round only, then persists them at once. Nothing is
    ''' validated here, so blank questions, blank answers and any points text are stored exactly as
    ''' typed.
    ''' </summary>
    Private Sub Btn_Config_Save_Rtas_Click(sender As Object, e As EventArgs) Handles Btn_Config_Save_Rtas.Click

        ' Uses the same index-to-round mapping as the selection handler. With no round selected,
        ' no branch matches and nothing is written or saved. The load path also keeps this button
        ' disabled in that state.
        If ListBox_Rondas.SelectedIndex = 0 Then
            ' Index 0 writes the Pregunta1 group. The question is stored first, then the five
            ' answers, then the five points, each taken from the boxes as they are when Guardar is
            ' pressed.
            My.Settings.Pregunta1 = Box_Config_Pregunta.Text
            ' The answer boxes are written slot by slot, with box Rta1 going into Pregunta1_Rta1
            ' and so on, in the same pairing the selection handler uses to read them back.
            My.Settings.Pregunta1_Rta1 = Box_Config_Rta1.Text
            My.Settings.Pregunta1_Rta2 = Box_Config_Rta2.Text
            My.Settings.Pregunta1_Rta3 = Box_Config_Rta3.Text
            My.Settings.Pregunta1_Rta4 = Box_Config_Rta4.Text
            My.Settings.Pregunta1_Rta5 = Box_Config_Rta5.Text
            ' The points boxes limit entry to three characters through MaxLength, which is the
            ' only bound on points in this form. Their text goes into the settings without a
            ' numeric check.
            My.Settings.Pregunta1_Rta1_Ptos = Box_Config_Rta1_Ptos.Text
            ' Points slot 2 of round 1 takes the text of box Rta2_Ptos, including an empty string
            ' if that box is blank.
            My.Settings.Pregunta1_Rta2_Ptos = Box_Config_Rta2_Ptos.Text
            My.Settings.Pregunta1_Rta3_Ptos = Box_Config_Rta3_Ptos.Text
            My.Settings.Pregunta1_Rta4_Ptos = Box_Config_Rta4_Ptos.Text
            ' The fifth points value is the last write before this branch saves.
            My.Settings.Pregunta1_Rta5_Ptos = Box_Config_Rta5_Ptos.Text
            ' Each branch saves right after its own writes. A round is stored as soon as its
            ' button press completes, and the other nineteen rounds are left as they were.
            My.Settings.Save()
        ElseIf ListBox_Rondas.SelectedIndex = 1 Then
            ' Index 1 writes Pregunta2. The boxes were filled from this same group when the round
            ' was selected, so any field the host did not touch is written back with its stored
            ' value unchanged.
            My.Settings.Pregunta2 = Box_Config_Pregunta.Text
            My.Settings.Pregunta2_Rta1 = Box_Config_Rta1.Text
            My.Settings.Pregunta2_Rta2 = Box_Config_Rta2.Text
            My.Settings.Pregunta2_Rta3 = Box_Config_Rta3.Text
            My.Settings.Pregunta2_Rta4 = Box_Config_Rta4.Text
            My.Settings.Pregunta2_Rta5 = Box_Config_Rta5.Text
            My.Settings.Pregunta2_Rta1_Ptos = Box_Config_Rta1_Ptos.Text
            My.Settings.Pregunta2_Rta2_Ptos = Box_Config_Rta2_Ptos.Text
            My.Settings.Pregunta2_Rta3_Ptos = Box_Config_Rta3_Ptos.Text
            My.Settings.Pregunta2_Rta4_Ptos = Box_Config_Rta4_Ptos.Text
            My.Settings.Pregunta2_Rta5_Ptos = Box_Config_Rta5_Ptos.Text
            ' As in every branch, Save persists the whole settings object, so any other setting
            ' changed in memory but not yet saved is stored by this call as well.
            My.Settings.Save()
        ElseIf ListBox_Rondas.SelectedIndex = 2 Then
            ' Index 2 writes Pregunta3. A blank question box stores an empty question for this
            ' round.
            My.Settings.Pregunta3 = Box_Config_Pregunta.Text
            My.Settings.Pregunta3_Rta1 = Box_Config_Rta1.Text
            My.Settings.Pregunta3_Rta2 = Box_Config_Rta2.Text
            My.Settings.Pregunta3_Rta3 = Box_Config_Rta3.Text
            My.Settings.Pregunta3_Rta4 = Box_Config_Rta4.Text
            My.Settings.Pregunta3_Rta5 = Box_Config_Rta5.Text
            My.Settings.Pregunta3_Rta1_Ptos = Box_Config_Rta1_Ptos.Text
            My.Settings.Pregunta3_Rta2_Ptos = Box_Config_Rta2_Ptos.Text
            My.Settings.Pregunta3_Rta3_Ptos = Box_Config_Rta3_Ptos.Text
            My.Settings.Pregunta3_Rta4_Ptos = Box_Config_Rta4_Ptos.Text
            My.Settings.Pregunta3_Rta5_Ptos = Box_Config_Rta5_Ptos.Text
            My.Settings.Save()
        ElseIf ListBox_Rondas.SelectedIndex = 3 Then
            ' Index 3 writes Pregunta4. If Save throws, these eleven values have already changed
            ' in memory, so switching away and back shows the new text even though the stored file
            ' still has the old.
            My.Settings.Pregunta4 = Box_Config_Pregunta.Text
            My.Settings.Pregunta4_Rta1 = Box_Config_Rta1.Text
            My.Settings.Pregunta4_Rta2 = Box_Config_Rta2.Text
            My.Settings.Pregunta4_Rta3 = Box_Config_Rta3.Text
            My.Settings.Pregunta4_Rta4 = Box_Config_Rta4.Text
            My.Settings.Pregunta4_Rta5 = Box_Config_Rta5.Text
            My.Settings.Pregunta4_Rta1_Ptos = Box_Config_Rta1_Ptos.Text
            My.Settings.Pregunta4_Rta2_Ptos = Box_Config_Rta2_Ptos.Text
            My.Settings.Pregunta4_Rta3_Ptos = Box_Config_Rta3_Ptos.Text
            My.Settings.Pregunta4_Rta4_Ptos = Box_Config_Rta4_Ptos.Text
            My.Settings.Pregunta4_Rta5_Ptos = Box_Config_Rta5_Ptos.Text
            My.Settings.Save()
        ElseIf ListBox_Rondas.SelectedIndex = 4 Then
            ' Index 4 writes Pregunta5. The group written is picked by SelectedIndex at the moment
            ' of the click, and the selection handler keeps that in step with the text in the
            ' boxes.
            My.Settings.Pregunta5 = Box_Config_Pregunta.Text
            My.Settings.Pregunta5_Rta1 = Box_Config_Rta1.Text
            My.Settings.Pregunta5_Rta2 = Box_Config_Rta2.Text
            My.Settings.Pregunta5_Rta3 = Box_Config_Rta3.Text
            My.Settings.Pregunta5_Rta4 = Box_Config_Rta4.Text
            My.Settings.Pregunta5_Rta5 = Box_Config_Rta5.Text
            My.Settings.Pregunta5_Rta1_Ptos = Box_Config_Rta1_Ptos.Text
            My.Settings.Pregunta5_Rta2_Ptos = Box_Config_Rta2_Ptos.Text
            My.Settings.Pregunta5_Rta3_Ptos = Box_Config_Rta3_Ptos.Text
            My.Settings.Pregunta5_Rta4_Ptos = Box_Config_Rta4_Ptos.Text
            My.Settings.Pregunta5_Rta5_Ptos = Box_Config_Rta5_Ptos.Text
            My.Settings.Save()
        ElseIf ListBox_Rondas.SelectedIndex = 5 Then
            ' Index 5 writes Pregunta6. Save is called whether or not any box was edited, so
            ' pressing Guardar on an untouched round still rewrites the settings.
            My.Settings.Pregunta6 = Box_Config_Pregunta.Text
            My.Settings.Pregunta6_Rta1 = Box_Config_Rta1.Text
            My.Settings.Pregunta6_Rta2 = Box_Config_Rta2.Text
            My.Settings.Pregunta6_Rta3 = Box_Config_Rta3.Text
            My.Settings.Pregunta6_Rta4 = Box_Config_Rta4.Text
            My.Settings.Pregunta6_Rta5 = Box_Config_Rta5.Text
            My.Settings.Pregunta6_Rta1_Ptos = Box_Config_Rta1_Ptos.Text
            My.Settings.Pregunta6_Rta2_Ptos = Box_Config_Rta2_Ptos.Text
            My.Settings.Pregunta6_Rta3_Ptos = Box_Config_Rta3_Ptos.Text
            My.Settings.Pregunta6_Rta4_Ptos = Box_Config_Rta4_Ptos.Text
            My.Settings.Pregunta6_Rta5_Ptos = Box_Config_Rta5_Ptos.Text
            My.Settings.Save()
        ElseIf ListBox_Rondas.SelectedIndex = 6 Then
            ' Index 6 writes Pregunta7, following the index-plus-one rule: 6 + 1 = 7.
            My.Settings.Pregunta7 = Box_Config_Pregunta.Text
            My.Settings.Pregunta7_Rta1 = Box_Config_Rta1.Text
            My.Settings.Pregunta7_Rta2 = Box_Config_Rta2.Text
            My.Settings.Pregunta7_Rta3 = Box_Config_Rta3.Text
            My.Settings.Pregunta7_Rta4 = Box_Config_Rta4.Text
            My.Settings.Pregunta7_Rta5 = Box_Config_Rta5.Text
            My.Settings.Pregunta7_Rta1_Ptos = Box_Config_Rta1_Ptos.Text
            My.Settings.Pregunta7_Rta2_Ptos = Box_Config_Rta2_Ptos.Text
            My.Settings.Pregunta7_Rta3_Ptos = Box_Config_Rta3_Ptos.Text
            My.Settings.Pregunta7_Rta4_Ptos = Box_Config_Rta4_Ptos.Text
            My.Settings.Pregunta7_Rta5_Ptos = Box_Config_Rta5_Ptos.Text
            My.Settings.Save()
        ElseIf ListBox_Rondas.SelectedIndex = 7 Then
            ' Index 7 writes Pregunta8. Only this round's eleven settings are assigned before the
            ' Save below.
            My.Settings.Pregunta8 = Box_Config_Pregunta.Text
            My.Settings.Pregunta8_Rta1 = Box_Config_Rta1.Text
            My.Settings.Pregunta8_Rta2 = Box_Config_Rta2.Text
            My.Settings.Pregunta8_Rta3 = Box_Config_Rta3.Text
            My.Settings.Pregunta8_Rta4 = Box_Config_Rta4.Text
            My.Settings.Pregunta8_Rta5 = Box_Config_Rta5.Text
            My.Settings.Pregunta8_Rta1_Ptos = Box_Config_Rta1_Ptos.Text
            My.Settings.Pregunta8_Rta2_Ptos = Box_Config_Rta2_Ptos.Text
            My.Settings.Pregunta8_Rta3_Ptos = Box_Config_Rta3_Ptos.Text
            My.Settings.Pregunta8_Rta4_Ptos = Box_Config_Rta4_Ptos.Text
            My.Settings.Pregunta8_Rta5_Ptos = Box_Config_Rta5_Ptos.Text
            My.Settings.Save()
        ElseIf ListBox_Rondas.SelectedIndex = 8 Then
            ' Index 8 writes Pregunta9. The points text is stored exactly as typed, within the
            ' three-character limit.
            My.Settings.Pregunta9 = Box_Config_Pregunta.Text
            My.Settings.Pregunta9_Rta1 = Box_Config_Rta1.Text
            My.Settings.Pregunta9_Rta2 = Box_Config_Rta2.Text
            My.Settings.Pregunta9_Rta3 = Box_Config_Rta3.Text
            My.Settings.Pregunta9_Rta4 = Box_Config_Rta4.Text
            My.Settings.Pregunta9_Rta5 = Box_Config_Rta5.Text
            My.Settings.Pregunta9_Rta1_Ptos = Box_Config_Rta1_Ptos.Text
            My.Settings.Pregunta9_Rta2_Ptos = Box_Config_Rta2_Ptos.Text
            My.Settings.Pregunta9_Rta3_Ptos = Box_Config_Rta3_Ptos.Text
            My.Settings.Pregunta9_Rta4_Ptos = Box_Config_Rta4_Ptos.Text
            My.Settings.Pregunta9_Rta5_Ptos = Box_Config_Rta5_Ptos.Text
            My.Settings.Save()
        ElseIf ListBox_Rondas.SelectedIndex = 9 Then
            ' Index 9 writes Pregunta10. Its names mirror the index 9 branches of the load and
            ' selection handlers.
            My.Settings.Pregunta10 = Box_Config_Pregunta.Text
            My.Settings.Pregunta10_Rta1 = Box_Config_Rta1.Text
            My.Settings.Pregunta10_Rta2 = Box_Config_Rta2.Text
            My.Settings.Pregunta10_Rta3 = Box_Config_Rta3.Text
            My.Settings.Pregunta10_Rta4 = Box_Config_Rta4.Text
            My.Settings.Pregunta10_Rta5 = Box_Config_Rta5.Text
            My.Settings.Pregunta10_Rta1_Ptos = Box_Config_Rta1_Ptos.Text
            My.Settings.Pregunta10_Rta2_Ptos = Box_Config_Rta2_Ptos.Text
            My.Settings.Pregunta10_Rta3_Ptos = Box_Config_Rta3_Ptos.Text
            My.Settings.Pregunta10_Rta4_Ptos = Box_Config_Rta4_Ptos.Text
            My.Settings.Pregunta10_Rta5_Ptos = Box_Config_Rta5_Ptos.Text
            My.Settings.Save()
        ElseIf ListBox_Rondas.SelectedIndex = 10 Then
            ' Index 10 writes Pregunta11. For example, box Rta3 is stored as Pregunta11_Rta3.
            My.Settings.Pregunta11 = Box_Config_Pregunta.Text
            My.Settings.Pregunta11_Rta1 = Box_Config_Rta1.Text
            My.Settings.Pregunta11_Rta2 = Box_Config_Rta2.Text
            My.Settings.Pregunta11_Rta3 = Box_Config_Rta3.Text
            My.Settings.Pregunta11_Rta4 = Box_Config_Rta4.Text
            My.Settings.Pregunta11_Rta5 = Box_Config_Rta5.Text
            My.Settings.Pregunta11_Rta1_Ptos = Box_Config_Rta1_Ptos.Text
            My.Settings.Pregunta11_Rta2_Ptos = Box_Config_Rta2_Ptos.Text
            My.Settings.Pregunta11_Rta3_Ptos = Box_Config_Rta3_Ptos.Text
            My.Settings.Pregunta11_Rta4_Ptos = Box_Config_Rta4_Ptos.Text
            My.Settings.Pregunta11_Rta5_Ptos = Box_Config_Rta5_Ptos.Text
            My.Settings.Save()
        ElseIf ListBox_Rondas.SelectedIndex = 11 Then
            ' Index 11 writes Pregunta12.
            My.Settings.Pregunta12 = Box_Config_Pregunta.Text
            My.Settings.Pregunta12_Rta1 = Box_Config_Rta1.Text
            My.Settings.Pregunta12_Rta2 = Box_Config_Rta2.Text
            My.Settings.Pregunta12_Rta3 = Box_Config_Rta3.Text
            My.Settings.Pregunta12_Rta4 = Box_Config_Rta4.Text
            My.Settings.Pregunta12_Rta5 = Box_Config_Rta5.Text
            My.Settings.Pregunta12_Rta1_Ptos = Box_Config_Rta1_Ptos.Text
            My.Settings.Pregunta12_Rta2_Ptos = Box_Config_Rta2_Ptos.Text
            My.Settings.Pregunta12_Rta3_Ptos = Box_Config_Rta3_Ptos.Text
            My.Settings.Pregunta12_Rta4_Ptos = Box_Config_Rta4_Ptos.Text
            My.Settings.Pregunta12_Rta5_Ptos = Box_Config_Rta5_Ptos.Text
            My.Settings.Save()
        ElseIf ListBox_Rondas.SelectedIndex = 12 Then
            ' Index 12 writes Pregunta13. The question, five answers and five points make eleven
            ' writes, then one Save.
            My.Settings.Pregunta13 = Box_Config_Pregunta.Text
            My.Settings.Pregunta13_Rta1 = Box_Config_Rta1.Text
            My.Settings.Pregunta13_Rta2 = Box_Config_Rta2.Text
            My.Settings.Pregunta13_Rta3 = Box_Config_Rta3.Text
            My.Settings.Pregunta13_Rta4 = Box_Config_Rta4.Text
            My.Settings.Pregunta13_Rta5 = Box_Config_Rta5.Text
            My.Settings.Pregunta13_Rta1_Ptos = Box_Config_Rta1_Ptos.Text
            My.Settings.Pregunta13_Rta2_Ptos = Box_Config_Rta2_Ptos.Text
            My.Settings.Pregunta13_Rta3_Ptos = Box_Config_Rta3_Ptos.Text
            My.Settings.Pregunta13_Rta4_Ptos = Box_Config_Rta4_Ptos.Text
            My.Settings.Pregunta13_Rta5_Ptos = Box_Config_Rta5_Ptos.Text
            My.Settings.Save()
        ElseIf ListBox_Rondas.SelectedIndex = 13 Then
            ' Index 13 writes Pregunta14.
            My.Settings.Pregunta14 = Box_Config_Pregunta.Text
            My.Settings.Pregunta14_Rta1 = Box_Config_Rta1.Text
            My.Settings.Pregunta14_Rta2 = Box_Config_Rta2.Text
            My.Settings.Pregunta14_Rta3 = Box_Config_Rta3.Text
            My.Settings.Pregunta14_Rta4 = Box_Config_Rta4.Text
            My.Settings.Pregunta14_Rta5 = Box_Config_Rta5.Text
            My.Settings.Pregunta14_Rta1_Ptos = Box_Config_Rta1_Ptos.Text
            My.Settings.Pregunta14_Rta2_Ptos = Box_Config_Rta2_Ptos.Text
            My.Settings.Pregunta14_Rta3_Ptos = Box_Config_Rta3_Ptos.Text
            My.Settings.Pregunta14_Rta4_Ptos = Box_Config_Rta4_Ptos.Text
            My.Settings.Pregunta14_Rta5_Ptos = Box_Config_Rta5_Ptos.Text
            My.Settings.Save()
        ElseIf ListBox_Rondas.SelectedIndex = 14 Then
            ' Index 14 writes Pregunta15.
            My.Settings.Pregunta15 = Box_Config_Pregunta.Text
            My.Settings.Pregunta15_Rta1 = Box_Config_Rta1.Text
            My.Settings.Pregunta15_Rta2 = Box_Config_Rta2.Text
            My.Settings.Pregunta15_Rta3 = Box_Config_Rta3.Text
            My.Settings.Pregunta15_Rta4 = Box_Config_Rta4.Text
            My.Settings.Pregunta15_Rta5 = Box_Config_Rta5.Text
            My.Settings.Pregunta15_Rta1_Ptos = Box_Config_Rta1_Ptos.Text
            My.Settings.Pregunta15_Rta2_Ptos = Box_Config_Rta2_Ptos.Text
            My.Settings.Pregunta15_Rta3_Ptos = Box_Config_Rta3_Ptos.Text
            My.Settings.Pregunta15_Rta4_Ptos = Box_Config_Rta4_Ptos.Text
            My.Settings.Pregunta15_Rta5_Ptos = Box_Config_Rta5_Ptos.Text
            My.Settings.Save()
        ElseIf ListBox_Rondas.SelectedIndex = 15 Then
            ' Index 15 writes Pregunta16. Answers and points keep their slot pairing, so slot 5 of
            ' the answers goes with Rta5_Ptos.
            My.Settings.Pregunta16 = Box_Config_Pregunta.Text
            My.Settings.Pregunta16_Rta1 = Box_Config_Rta1.Text
            My.Settings.Pregunta16_Rta2 = Box_Config_Rta2.Text
            My.Settings.Pregunta16_Rta3 = Box_Config_Rta3.Text
            My.Settings.Pregunta16_Rta4 = Box_Config_Rta4.Text
            My.Settings.Pregunta16_Rta5 = Box_Config_Rta5.Text
            My.Settings.Pregunta16_Rta1_Ptos = Box_Config_Rta1_Ptos.Text
            My.Settings.Pregunta16_Rta2_Ptos = Box_Config_Rta2_Ptos.Text
            My.Settings.Pregunta16_Rta3_Ptos = Box_Config_Rta3_Ptos.Text
            My.Settings.Pregunta16_Rta4_Ptos = Box_Config_Rta4_Ptos.Text
            My.Settings.Pregunta16_Rta5_Ptos = Box_Config_Rta5_Ptos.Text
            My.Settings.Save()
        ElseIf ListBox_Rondas.SelectedIndex = 16 Then
            ' Index 16 writes Pregunta17.
            My.Settings.Pregunta17 = Box_Config_Pregunta.Text
            My.Settings.Pregunta17_Rta1 = Box_Config_Rta1.Text
            My.Settings.Pregunta17_Rta2 = Box_Config_Rta2.Text
            My.Settings.Pregunta17_Rta3 = Box_Config_Rta3.Text
            My.Settings.Pregunta17_Rta4 = Box_Config_Rta4.Text
            My.Settings.Pregunta17_Rta5 = Box_Config_Rta5.Text
            My.Settings.Pregunta17_Rta1_Ptos = Box_Config_Rta1_Ptos.Text
            My.Settings.Pregunta17_Rta2_Ptos = Box_Config_Rta2_Ptos.Text
            My.Settings.Pregunta17_Rta3_Ptos = Box_Config_Rta3_Ptos.Text
            My.Settings.Pregunta17_Rta4_Ptos = Box_Config_Rta4_Ptos.Text
            My.Settings.Pregunta17_Rta5_Ptos = Box_Config_Rta5_Ptos.Text
            My.Settings.Save()
        ElseIf ListBox_Rondas.SelectedIndex = 17 Then
            ' Index 17 writes Pregunta18.
            My.Settings.Pregunta18 = Box_Config_Pregunta.Text
            My.Settings.Pregunta18_Rta1 = Box_Config_Rta1.Text
            My.Settings.Pregunta18_Rta2 = Box_Config_Rta2.Text
            My.Settings.Pregunta18_Rta3 = Box_Config_Rta3.Text
            My.Settings.Pregunta18_Rta4 = Box_Config_Rta4.Text
            My.Settings.Pregunta18_Rta5 = Box_Config_Rta5.Text
            My.Settings.Pregunta18_Rta1_Ptos = Box_Config_Rta1_Ptos.Text
            My.Settings.Pregunta18_Rta2_Ptos = Box_Config_Rta2_Ptos.Text
            My.Settings.Pregunta18_Rta3_Ptos = Box_Config_Rta3_Ptos.Text
            My.Settings.Pregunta18_Rta4_Ptos = Box_Config_Rta4_Ptos.Text
            My.Settings.Pregunta18_Rta5_Ptos = Box_Config_Rta5_Ptos.Text
            My.Settings.Save()
        ElseIf ListBox_Rondas.SelectedIndex = 18 Then
            ' Index 18 writes Pregunta19.
            My.Settings.Pregunta19 = Box_Config_Pregunta.Text
            My.Settings.Pregunta19_Rta1 = Box_Config_Rta1.Text
            My.Settings.Pregunta19_Rta2 = Box_Config_Rta2.Text
            My.Settings.Pregunta19_Rta3 = Box_Config_Rta3.Text
            My.Settings.Pregunta19_Rta4 = Box_Config_Rta4.Text
            My.Settings.Pregunta19_Rta5 = Box_Config_Rta5.Text
            My.Settings.Pregunta19_Rta1_Ptos = Box_Config_Rta1_Ptos.Text
            My.Settings.Pregunta19_Rta2_Ptos = Box_Config_Rta2_Ptos.Text
            My.Settings.Pregunta19_Rta3_Ptos = Box_Config_Rta3_Ptos.Text
            My.Settings.Pregunta19_Rta4_Ptos = Box_Config_Rta4_Ptos.Text
            My.Settings.Pregunta19_Rta5_Ptos = Box_Config_Rta5_Ptos.Text
            My.Settings.Save()
        ElseIf ListBox_Rondas.SelectedIndex = 19 Then
            ' Index 19 writes Pregunta20, the last group. A click with an index above 19 matches
            ' no branch and writes nothing, although the selection handler leaves the button
            ' enabled.
            My.Settings.Pregunta20 = Box_Config_Pregunta.Text
            My.Settings.Pregunta20_Rta1 = Box_Config_Rta1.Text
            My.Settings.Pregunta20_Rta2 = Box_Config_Rta2.Text
            My.Settings.Pregunta20_Rta3 = Box_Config_Rta3.Text
            My.Settings.Pregunta20_Rta4 = Box_Config_Rta4.Text
            My.Settings.Pregunta20_Rta5 = Box_Config_Rta5.Text
            My.Settings.Pregunta20_Rta1_Ptos = Box_Config_Rta1_Ptos.Text
            My.Settings.Pregunta20_Rta2_Ptos = Box_Config_Rta2_Ptos.Text
            My.Settings.Pregunta20_Rta3_Ptos = Box_Config_Rta3_Ptos.Text
            My.Settings.Pregunta20_Rta4_Ptos = Box_Config_Rta4_Ptos.Text
            My.Settings.Pregunta20_Rta5_Ptos = Box_Config_Rta5_Ptos.Text
            ' This is the last Save in the chain. Nothing runs after the End If, so a click that
            ' matches no branch returns without touching any setting.
            My.Settings.Save()
        End If


    End Sub
End Class
