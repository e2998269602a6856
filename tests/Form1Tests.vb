''' <summary>
''' Drives Form1 through its real UI: Shown creates and displays the form and pumps messages so its
''' startup code runs, Button1 is clicked with PerformClick, and private fields are read by
''' reflection. The brick grid has 6×8 = 48 cells, and 1 marks an unopened one, so each click should
''' lower that count by one and advance the step text. The 49th click shows a modal box, which a
''' timer closes before the form starts a new round.
''' </summary>
Public Class Form1Tests
    Private Shared Function Field(form As Form1, name As String) As Object
        Return GetType(Form1).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
    End Function

    Private Shared Function Bricks(form As Form1, name As String) As Integer()
        ' Cast flattens the 2-D array in row-major order, so the counts do not depend on the
        ' grid's shape.
        Return CType(Field(form, name), Integer(,)).Cast(Of Integer)().ToArray()
    End Function

    Private Shared Function Shown() As Form1
        Shown = New Form1
        Shown.Show()
        Application.DoEvents()
    End Function

    <Fact>
    Public Sub StartCoversEveryBrickAndPicksAPhoto()
        Using form = Shown()
            Assert.Equal("step number : 1", form.TextBox1.Text)
            Dim k As Integer = Field(form, "k")
            Assert.InRange(k, 1, 28)
            Assert.NotNull(CType(Field(form, "photo"), Bitmap())(k))
            Assert.Equal(6 * 8, Bricks(form, "brickwall").Count(Function(b) b = 1))
        End Using
    End Sub

    <Fact>
    Public Sub EachClickOpensOneBrickAndShufflesTheRest()
        Using form = Shown()
            For click = 1 To 5
                form.Button1.PerformClick()
            Next
            Assert.Equal(6 * 8 - 5, Bricks(form, "brickwall").Count(Function(b) b = 1))
            Assert.All(Bricks(form, "rndwall"), Sub(cell) Assert.Equal(0, cell))
            Application.DoEvents()
            Assert.Equal("step number : 6", form.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheClickAfterTheLastBrickSaysSoAndANewRoundStarts()
        Using form = Shown(), closer As New Timer With {.Interval = 100}
            For click = 1 To 48
                form.Button1.PerformClick()
            Next
            Assert.DoesNotContain(1, Bricks(form, "brickwall"))
            Dim messages = 0
            AddHandler closer.Tick, Sub()
                                        For Each box In Application.OpenForms.OfType(Of Form)().Where(Function(f) f IsNot form).ToList()
                                            box.Close()
                                            messages += 1
                                        Next
                                    End Sub
            ' Ticks still fire while PerformClick is blocked on the modal box, because that box
            ' runs its own message loop.
            closer.Start()
            form.Button1.PerformClick()
            closer.Stop()
            Assert.Equal(1, messages)
            Application.DoEvents()
            Assert.Equal(0, Field(form, "totn"))
            Assert.Equal(6 * 8, Bricks(form, "brickwall").Count(Function(b) b = 1))
            Assert.Equal("step number : 1", form.TextBox1.Text)
        End Using
    End Sub
End Class
