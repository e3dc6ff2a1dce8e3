' Shows this form as a timed splash: the first time it loads, a two-second timer opens Form1 on
' its first tick and hides this form on the next, and a click hides it at once.
Option Explicit On 

Public Class Form7

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " About  me "

    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Interval = 2000
        ' If GlobalVar.about is already True, the timer never starts, so only a click hides the
        ' form.
        If GlobalVar.about = False Then
            Timer1.Start()
        End If

    End Sub
    Dim check As Boolean = False

    Private Sub Form7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click
        Me.check = True
        Me.Hide()
    End Sub

    ''' <summary>
    ''' GlobalVar.about also marks the phase. The first tick sets it True, so Form1 opens only once,
    ''' and the next tick, about four seconds after load, stops the timer and hides this form.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If GlobalVar.about = False Then
            Dim newform1 As New Form1
            newform1.Show()
            Me.BringToFront()
            GlobalVar.about = True
        Else
            Timer1.Stop()
            Me.Hide()

        End If

    End Sub

#End Region
End Class
