' Test helper: starts the form through its constructor and Load, and answers the modal dialogs
' that the program raises (message boxes are closed, file dialogs get FilePath in their file name
' box, the last plain ComboBox of Mono's dialog, or are cancelled; other dialogs with lists get it
' in their last list and are closed).
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Class FormDriver
    Implements IDisposable

    Public ReadOnly Form As JLCII
    Public FilePath As String
    Public Messages As Integer
    Private ReadOnly answerer As New Timer With {.Interval = 50}

    Public Sub New()
        AddHandler answerer.Tick, AddressOf Answer
        answerer.Start()
        Form = New JLCII()
        Form.Show()
        Application.DoEvents()
    End Sub

    Private Shared Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    Private Sub Answer(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f Is Form OrElse Not f.Visible Then Continue For
            Dim nameBox = AllControls(f).Where(Function(c) c.GetType() Is GetType(ComboBox)).LastOrDefault()
            If nameBox Is Nothing OrElse FilePath Is Nothing Then
                If nameBox Is Nothing Then Messages += 1
                f.Close()
            Else
                nameBox.Text = FilePath
                Dim answer = AllControls(f).OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Contains("Open") Or b.Text.Contains("Save"))
                If answer Is Nothing Then f.Close() Else answer.PerformClick()
            End If
        Next
    End Sub

    ''' <summary>A new file name in the temporary folder.</summary>
    Public Shared Function TempPath() As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), "jlc" & Guid.NewGuid().ToString("N") & ".txt")
    End Function

    ''' <summary>Chooses an entry of a list as the user does, so its handler runs.</summary>
    Public Sub Choose(box As ComboBox, entry As String)
        box.SelectedIndex = box.Items.IndexOf(entry)
        Assert.Equal(entry, box.Text)
    End Sub

    ''' <summary>Chooses a logger type and then one of its combinations.</summary>
    Public Sub ChooseCombination(type As String, entry As String)
        Choose(Form.JTsel, type)
        Choose(Form.JLog2select, entry)
    End Sub

    ''' <summary>Clicks a control that has no PerformClick, such as a label.</summary>
    Public Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Field n of the line that the form shows.</summary>
    Public Function Field(n As Integer) As Integer
        Return CInt(Form.line.Text.Split(","c)(n))
    End Function

    Public Function Value(name As String) As Object
        Return GetType(JLCII).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Form)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        answerer.Stop()
        Form.Close()
        Form.Dispose()
    End Sub
End Class
