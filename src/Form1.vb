''' <summary>
''' Runs a photo-guessing game: a randomly chosen picture is hidden behind a 6 by 8 grid of 66-pixel
''' bricks in PictureBox1. Paint does the setup the first time and after each reset, choosing the
''' photo and marking every brick as covered. Each click reveals one more brick in its true place
''' and refills every other covered cell with a shuffled covered tile. brickwall records the bricks
''' revealed for good, and rndwall records the tiles already used in the current shuffle.
''' </summary>
Public Class Form1
    Dim totn, n, m, k, i, j, bricksize, rndno As Object
    Dim photo(28) As Bitmap
    Dim bmp As Bitmap
    ''' <summary>
    ''' Both grids are indexed from 1, with the column (1 to 6) first and the row (1 to 8) second. A
    ''' value of 1 means covered or unused.
    ''' </summary>
    Dim brickwall(6, 8) As Integer
    Dim rndwall(6, 8) As Integer
    Dim started As Boolean

    Private Sub Form1_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Me.Size = New Size(1300, 700)
        If started Then
        Else
            bricksize = 66
            photo(1) = My.Resources.Michael
            photo(2) = My.Resources.Wily
            photo(3) = My.Resources.Joshua
            photo(4) = My.Resources.Charles
            photo(5) = My.Resources.TaeHoon
            photo(6) = My.Resources.Winton
            photo(7) = My.Resources.DY
            photo(8) = My.Resources.EP
            photo(9) = My.Resources.Goh
            photo(10) = My.Resources.Chong
            photo(11) = My.Resources.EngYeow
            photo(12) = My.Resources.Kageyama
            photo(13) = My.Resources.Ito
            photo(14) = My.Resources.Dewayne
            photo(15) = My.Resources.chuck
            photo(16) = My.Resources.Brian
            photo(17) = My.Resources.Fujita
            photo(18) = My.Resources.WeeChiang
            photo(19) = My.Resources.Apple
            photo(20) = My.Resources.Ronald
            photo(21) = My.Resources.Jasmine
            photo(22) = My.Resources.Sungwon
            photo(23) = My.Resources.Sophie
            photo(24) = My.Resources.Steven
            photo(25) = My.Resources.Sonia
            photo(26) = My.Resources.Patrick
            photo(27) = My.Resources.Kevin
            photo(28) = My.Resources.Julia
            Randomize()
            ' This gives k from 1 to 28, matching the filled photo slots, so slot 0 is never used.
            k = Int(Rnd() * 28) + 1
            started = True
            totn = 0
            PictureBox1.Image = Nothing
            For i = 1 To 6
                For j = 1 To 8
                    brickwall(i, j) = 1
                    rndwall(i, j) = 1
                Next j
            Next i
        End If
        TextBox1.Text = "step number : " & totn + 1
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim g As Graphics
        Dim r As Rectangle
        Dim q As Rectangle
        g = PictureBox1.CreateGraphics
        'reset
        For i = 1 To 6
            For j = 1 To 8
                rndwall(i, j) = 1
                ' rndwall is rebuilt to match brickwall, so only the tiles that are still covered
                ' can be shuffled.
                If brickwall(i, j) = 0 Then rndwall(i, j) = 0
            Next
        Next
pickbrick:
        'break a brick
        m = Int(Rnd() * 6) + 1
        n = Int(Rnd() * 8) + 1
        ' At 48 every brick is gone, so this test has to come before the retry, or the retry would
        ' loop forever.
        If totn >= 48 Then
            MsgBox(" 還猜不到 就太遜了吧")
            ' The Paint that this asks for picks a new photo and resets both walls before the next click.
            started = False
            Me.Invalidate()
            g.Dispose()
            Exit Sub
        End If
        If brickwall(m, n) < 1 Then GoTo pickbrick
        brickwall(m, n) = 0
        rndwall(m, n) = 0
        totn += 1
        ' This raises Paint, which shows the next step number. Because started is still True,
        ' nothing is reset.
        Me.Invalidate()
        'show the picture
        r = New Rectangle((m * bricksize) - bricksize, (n * bricksize) - bricksize, bricksize, bricksize)
        bmp = photo(k).Clone(r, photo(k).PixelFormat)
        g.DrawImage(bmp, r)
        bmp.Dispose()
        'break bricks randomly
        For i = 1 To 6
            For j = 1 To 8
                If brickwall(i, j) = 0 Then
                Else
                    Randomize()
picktile:
                    ' For example, rndno=14 maps to m=(13 Mod 6)+1=2 and n=Int(13/6)+1=3.
                    rndno = Int(Rnd() * 48) + 1
                    m = ((rndno - 1) Mod 6) + 1
                    n = Int((rndno - 1) / 6) + 1
                    q = New Rectangle((m * bricksize) - bricksize, (n * bricksize) - bricksize, bricksize, bricksize)
                    ' The retry always ends because there are exactly as many unused tiles as
                    ' covered cells. A cell may receive its own tile.
                    If rndwall(m, n) = 0 Then GoTo picktile
                    rndwall(m, n) = 0
                    bmp = photo(k).Clone(q, photo(k).PixelFormat)
                    ' If drawing fails, control jumps straight to the Dispose call.
                    On Error GoTo celldone
                    g.DrawImage(bmp, (i * bricksize) - bricksize, (j * bricksize) - bricksize)
celldone:
                    bmp.Dispose()
                End If
            Next j
        Next i
        g.Dispose()
    End Sub
End Class
