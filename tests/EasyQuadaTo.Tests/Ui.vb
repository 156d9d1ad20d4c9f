Imports System.Reflection
Imports System.Threading
Imports EasyQuadaTo

''' <summary>
''' Runs the program's windows for the tests: each test body runs on a thread of its own, and
''' the modal dialogs that the program opens are answered by a timer.
''' </summary>
Public Module Ui

    Public Sub Run(ByVal body As Action)
        Dim err As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    err = ex
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If err IsNot Nothing Then Throw New Exception(err.GetType().Name & ": " & err.Message, err)
    End Sub

    ''' <summary>A settings file that is not the first start.</summary>
    Public Function Ini(Optional ByVal extra As String = "") As String
        Dim file As String = Path.GetTempFileName()
        System.IO.File.WriteAllText(file, "[GENERAL]" & vbCrLf & "LANGUAGE=en" & vbCrLf & "FIRSTSTART=0" & vbCrLf & extra)
        Return file
    End Function

    ''' <summary>Opens the wizard as the start does, on its first page.</summary>
    Public Function Wizard(Optional ByVal inifile As String = Nothing) As Procedura_guidata
        Dim f As New Procedura_guidata(If(inifile, Ini()), "en")
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Public Function Campo(ByVal obj As Object, ByVal name As String) As Object
        Return obj.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(obj)
    End Function

    Public Sub Imposta(ByVal obj As Object, ByVal name As String, ByVal value As Object)
        obj.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).SetValue(obj, value)
    End Sub

    Public Function Chiama(ByVal obj As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return obj.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(obj, args)
    End Function

    ''' <summary>The page that the wizard shows, as its index in tabs().</summary>
    Public Function Pagina(ByVal f As Procedura_guidata) As Integer
        Dim tabs() As TabPage = CType(Campo(f, "tabs"), TabPage())
        Return Array.IndexOf(tabs, f.Tab.TabPages(0))
    End Function

    ''' <summary>Runs the message loop until cond holds; False after s seconds.</summary>
    Public Function Attendi(ByVal cond As Func(Of Boolean), Optional ByVal s As Integer = 10) As Boolean
        Dim fine As DateTime = DateTime.Now.AddSeconds(s)
        Do
            Application.DoEvents()
            If cond() Then Return True
            Thread.Sleep(20)
        Loop While DateTime.Now < fine
        Return False
    End Function

    Public Sub Clic(ByVal b As Button)
        b.PerformClick()
        Application.DoEvents()
    End Sub

End Module

''' <summary>
''' Answers the program's message dialogs while it lives: each one that opens is recorded and
''' closed with the next answer given (OK when none is left).
''' </summary>
Public Class Dialoghi
    Implements IDisposable

    Public ReadOnly Testi As New List(Of String)
    Private ReadOnly risposte As New Queue(Of DialogResult)
    Private WithEvents timer As New System.Windows.Forms.Timer With {.Interval = 50}

    Public Sub New(ByVal ParamArray answers() As DialogResult)
        For Each a As DialogResult In answers
            risposte.Enqueue(a)
        Next
        timer.Start()
    End Sub

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Visible AndAlso f.Modal AndAlso f.DialogResult = DialogResult.None Then
                Dim msg As frmVisualizzaMessaggio = TryCast(f, frmVisualizzaMessaggio)
                Testi.Add(If(msg IsNot Nothing, msg.txtMessaggio.Text, f.GetType().Name))
                If TypeOf f Is frmSelezioneLinguaggio Then
                    CType(f, frmSelezioneLinguaggio).btnOK.PerformClick()
                ElseIf f.GetType().Name = "DialogForm" AndAlso (risposte.Count = 0 OrElse risposte.Peek() = DialogResult.OK) Then
                    ' Mono's file dialogs give their file only through their Open button
                    If risposte.Count > 0 Then risposte.Dequeue()
                    CType(f.AcceptButton, Button).PerformClick()
                Else
                    f.DialogResult = If(risposte.Count > 0, risposte.Dequeue(), DialogResult.OK)
                End If
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
