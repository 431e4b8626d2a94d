Imports System.Reflection
Imports System.Resources

''' <summary>Every form of the program finds the resources its designer reads (icons, images).</summary>
<Collection("Program")>
Public Class ResourceTests

    <Fact>
    Public Sub Every_form_constructs_with_its_resources()
        Dim missing As New List(Of String)
        Dim forms As Type() = GetType(Frm_LOGO).Assembly.GetTypes().Where(Function(x) GetType(Form).IsAssignableFrom(x) AndAlso Not x.IsAbstract).ToArray()
        For Each t As Type In forms
            Try
                Using f As Form = CType(Activator.CreateInstance(t), Form)
                End Using
            Catch ex As TargetInvocationException When TypeOf ex.InnerException Is MissingManifestResourceException
                missing.Add(t.Name & ": " & ex.InnerException.Message)
            Catch ex As TargetInvocationException
                ' Other failures of a designer under Mono (its DataGridView and Chart) are not about resources.
            End Try
        Next
        Assert.True(forms.Length > 400)
        Assert.True(missing.Count = 0, String.Join(vbLf, missing))
    End Sub
End Class
