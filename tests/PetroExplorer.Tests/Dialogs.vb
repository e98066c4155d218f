''' <summary>
''' Answers the modal dialogs that the program opens while a test runs: a timer on the test's
''' thread ticks inside the dialog's own message loop, notes the dialog's text and closes it.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Private WithEvents tmr As New Timer With {.Interval = 30}
    Private ReadOnly answer As DialogResult
    Private ReadOnly fileName As String
    ''' <summary>The captions and message texts of the dialogs seen, in order.</summary>
    Public ReadOnly Seen As New List(Of String)

    ''' <summary>A file dialog gets fileName and OK, or Cancel alone; any other dialog gets the answer.</summary>
    Public Sub New(Optional ByVal answer As DialogResult = DialogResult.Yes, Optional ByVal fileName As String = Nothing)
        Me.answer = answer
        Me.fileName = fileName
        tmr.Start()
    End Sub

    Private Sub tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal Then Continue For
            Dim fd As FileDialog = Owner(Of FileDialog)(f)
            If fd IsNot Nothing Then
                Seen.Add(fd.Title)
                If answer = DialogResult.Cancel Then
                    f.DialogResult = answer
                Else
                    fd.FileName = fileName
                    f.DialogResult = DialogResult.OK
                End If
            Else
                Seen.Add(f.Text & ": " & MessageText(f))
                f.DialogResult = answer
            End If
        Next
    End Sub

    ''' <summary>Mono's message box keeps its text in a private field.</summary>
    Private Shared Function MessageText(ByVal f As Form) As String
        Dim fi = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(fi Is Nothing, "", CStr(fi.GetValue(f)))
    End Function

    Private Shared Function Owner(Of T As Class)(ByVal f As Form) As T
        For Each fi In f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If fi.FieldType.IsAssignableFrom(GetType(T)) AndAlso TypeOf fi.GetValue(f) Is T Then Return CType(fi.GetValue(f), T)
        Next
        Return Nothing
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Dispose()
    End Sub
End Class
