' Declares the designer-managed half of a Windows Forms window: button fields, a question label
' and many Windows Forms timers, all declared WithEvents, plus a private integer accumulator.
' Construction runs InitializeComponent, and disposal releases the designer's component container
' before handing off to the base form.
Imports System.Media
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees MyBase.Dispose still runs if disposing the container throws.
        Try
            ' disposing is False when reached from the finalizer, where managed objects must not
            ' be touched; components stays Nothing if nothing was added to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses attach to these controls, and reassigning a
    ''' field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents Btn_Puntaje As Button
    Friend WithEvents Btn_Risas As Button
    Friend WithEvents Btn_Aplausos As Button
    Friend WithEvents Light_Right As Button
    Friend WithEvents Light_Left As Button
    Friend WithEvents Btn_Salir As Button
    Friend WithEvents Btn_Error1 As Button
    Friend WithEvents Btn_Start As Button
    Friend WithEvents Btn_Right As Button
    Friend WithEvents Btn_Left As Button
    Friend WithEvents Btn_Forward As Button
    Friend WithEvents Btn_Answer5 As Button
    Friend WithEvents Btn_Answer4 As Button
    Friend WithEvents Btn_Answer3 As Button
    Friend WithEvents Btn_Answer2 As Button
    Friend WithEvents Btn_Answer1 As Button
    Friend WithEvents Btn_Plus As Button
    Friend WithEvents Btn_Back As Button
    Friend WithEvents Btn_Configuracion As Button
    Friend WithEvents Label_Pregunta As Label
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers may update controls
    ''' directly.
    ''' </summary>
    Friend WithEvents Error1 As System.Windows.Forms.Timer
    Friend WithEvents Error2 As System.Windows.Forms.Timer
    Friend WithEvents Error3 As System.Windows.Forms.Timer
    Friend WithEvents Timer_Error_Stop As System.Windows.Forms.Timer
    Friend WithEvents Timer_Rondas As System.Windows.Forms.Timer
    Friend WithEvents Timer_Stop As Timer
    Friend WithEvents Error3_Campana As Timer
    Friend WithEvents Timer_Termina As System.Windows.Forms.Timer
    Friend WithEvents Timer_Completado As Windows.Forms.Timer
    Friend WithEvents Timer_Campana As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer_Win As System.Windows.Forms.Timer
    Friend WithEvents Timer_Win_Off As System.Windows.Forms.Timer
    Friend WithEvents Timer_Resize1 As Timer
    Friend WithEvents Timer_Resize2 As Timer
    Friend WithEvents Timer_Resize3 As Timer
    Friend WithEvents Timer_Resize4 As Timer
    Friend WithEvents Timer_Resize5 As Timer

    ''' <summary>
    ''' A class-level Dim is Private and starts at 0.
    ''' </summary>
    Dim Suma As Integer

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent runs, so it must come first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
