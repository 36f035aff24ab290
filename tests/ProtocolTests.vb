Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One pattern search run of the window as the program makes it, shared by the Start and Clear tests.
''' </summary>
Public Class StartedWindow
    ''' <summary>
    ''' xUnit builds this fixture once for the whole ProtocolTests class, so every test there sees
    ''' the form after this single run.
    ''' </summary>
    Public ReadOnly Form As New Protocol1()

    Public Sub New()
        Form.Show()
        ' One repeat keeps the run short, and the seeded Random makes the fitted values
        ' repeatable.
        Form.txtmaxRepeat.Text = "1"
        Form.gRND = New Random(3)
        ' PerformClick raises Click only for a button that can be selected, which needs the form
        ' shown first.
        Form.cbStart.PerformClick()
    End Sub
End Class

Public Class ProtocolTests
    Implements IClassFixture(Of StartedWindow)

    Private ReadOnly Run As Protocol1

    Public Sub New(started As StartedWindow)
        Run = started.Form
    End Sub

    Private Shared Function IsBlank(picture As PictureBox) As Boolean
        Dim image As Bitmap = picture.Image
        For x = 0 To image.Width - 1
            For y = 0 To image.Height - 1
                If image.GetPixel(x, y).ToArgb() <> Color.White.ToArgb() Then Return False
            Next
        Next
        Return True
    End Function

    Private Shared Sub ReadForm(form As Protocol1)
        ' ReadForm is private, so reflection calls it to load the text fields into the form's
        ' working values.
        GetType(Protocol1).GetMethod("ReadForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, Nothing)
    End Sub

    <Fact>
    Public Sub WindowOpensWithItsResources()
        Using form As New Protocol1()
            Assert.NotNull(form.PictureBox1.Image)
            Assert.Equal("0.2", form.txtscf.Text)
        End Using
        Assert.IsType(Of Bitmap)(Global.PatternSearchAlgorithm.My.Resources.PatternSearch3)
        Assert.IsType(Of Bitmap)(Global.PatternSearchAlgorithm.My.Resources.PatternSearch5)
    End Sub

    <Fact>
    Public Sub StartFitsTheFourFactors()
        For Each result In {Run.txtPara1, Run.txtPara2, Run.txtPara3, Run.txtPara4}
            Assert.InRange(CDbl(result.Text), 0.98, 1.02)
        Next
        Assert.InRange(CDbl(Run.txtgMIN.Text), -10.0, -5.0)
        Assert.Equal("0", Run.txtStuck.Text)
        Assert.True(Run.cbStart.Visible)
        ' With Etot empty, a second Start click must leave the Start button visible. The field is
        ' then restored so that later tests read a valid value.
        Run.txtEtot.Text = ""
        Run.cbStart.PerformClick()
        Assert.True(Run.cbStart.Visible)
        Run.txtEtot.Text = "0.2"
    End Sub

    <Fact>
    Public Sub ClearBlanksGraphsAToDAndResetsRepeat()
        ' A form that has never run must also clear without error.
        Using fresh As New Protocol1()
            fresh.Show()
            fresh.Button1.PerformClick()
        End Using
        ' With the field emptied, Clear must put the repeat count back to 1.
        Run.txtmaxRepeat.Text = ""
        Run.Button1.PerformClick()
        For Each graph In {Run.pbBP1, Run.pbBP2, Run.pbBP3, Run.pbBP4}
            Assert.True(IsBlank(graph))
        Next
        Assert.Equal("1", Run.txtmaxRepeat.Text)
    End Sub

    <Fact>
    Public Sub StartingFactorsFollowTheScfField()
        Using form As New Protocol1()
            form.txtscf.Text = "0.4"
            ReadForm(form)
            For draw = 1 To 50
                ' Each call draws new random starting factors. With scf loaded as 0.4, all 50
                ' draws must keep every factor within 0.8..1.2.
                form.PreparePatternSearch()
                For i = 1 To form.NumPara
                    Assert.InRange(form.BP(i), 0.8, 1.2)
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub GivenEquationMovesANegativeFactorToMinimum()
        Using form As New Protocol1()
            ReadForm(form)
            form.DefineGraph()
            ' The negative first factor is replaced by 0.0000001, and alpha follows as 0.2 times
            ' that value.
            form.NP(1) = -0.5 : form.NP(2) = 1 : form.NP(3) = 1 : form.NP(4) = 1
            form.givenEquation()
            Assert.Equal(0.0000001, form.NP(1))
            Assert.Equal(0.2 * 0.0000001, form.ER.alpha, 15)
            Assert.True(form.MSE > 0)
        End Using
    End Sub
End Class
