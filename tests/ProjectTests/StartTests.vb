Imports System.Windows.Forms
Imports Xunit

' Windows Forms under Mono is not safe across threads: tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    Private Class StartProbe
        Inherits H_Name.My.MyApplication

        Public Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Public Sub ProgramOpensFormMain()
        Dim form As Form = New StartProbe().CreateMainForm()
        Assert.IsType(Of H_Name.formMain)(form)
        Assert.Equal("H-Name by ValtaRen", form.Text)
        form.Dispose()
    End Sub
End Class
