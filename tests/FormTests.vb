Imports System.Reflection

' Each test opens Form1 as the program does and drives it through its buttons.
Public Class FormTests

    ''' <summary>
    ''' Show creates the window and Refresh paints it at once, so every test starts from a form that
    ''' is already on screen; each test's Using block disposes it afterwards.
    ''' </summary>
    Private Shared Function Open() As Form1
        Dim f As New Form1
        f.Show()
        f.Refresh()
        Return f
    End Function

    ''' <summary>
    ''' Reads a private Form1 field by reflection. The default "z0" holds the cube that the buttons
    ''' turn, and Solved compares it with "z1". If the name matches no field, GetField returns
    ''' Nothing and GetValue throws.
    ''' </summary>
    Private Shared Function Cube(f As Form1, Optional name As String = "z0") As Form1.基本()
        Return CType(GetType(Form1).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Form1.基本())
    End Function

    ''' <summary>
    ''' Compares only the three colours of each of the 145 entries, never their positions, so the
    ''' cube counts as solved whenever every colour matches z1 entry by entry.
    ''' </summary>
    Private Shared Function Solved(f As Form1) As Boolean
        Dim z0 = Cube(f), z1 = Cube(f, "z1")
        For i = 0 To 144
            If z0(i).cx <> z1(i).cx OrElse z0(i).cy <> z1(i).cy OrElse z0(i).cz <> z1(i).cz Then Return False
        Next
        Return True
    End Function

    ' Sticker colour at (xx, yy, zz) facing along axis 0 (x), 1 (y) or 2 (z).
    Private Shared Function Sticker(f As Form1, xx As Integer, yy As Integer, zz As Integer, axis As Integer) As Integer
        ' Layers along z sit 30 entries apart, while one layer's 25 cells use offsets 0 to 24. So
        ' (1,5,5) maps to index 0 and (5,1,1) maps to 30*4+5*4+4 = 144, the last index Solved
        ' checks.
        Dim p = Cube(f)(30 * (5 - zz) + 5 * (5 - yy) + (xx - 1))
        Return {p.cx, p.cy, p.cz}(axis)
    End Function

    ' Groups the pieces by the outer faces they touch: one face for a centre piece, two for an edge piece.
    Private Shared Function Pieces(f As Form1, faces As Integer) As Dictionary(Of String, List(Of String))
        Dim groups As New Dictionary(Of String, List(Of String))
        For Each p In Cube(f)
            ' Entries whose xx is 9 are not pieces of the cube and are never grouped.
            If p.xx = 9 Then Continue For
            Dim c = {p.xx, p.yy, p.zz}, colours = {p.cx, p.cy, p.cz}, key = "", colour = ""
            For a = 0 To 2
                ' Each axis on which the piece lies on an outer layer (1 or 5) adds "axis=side "
                ' to the key and "axis:colour " to the colour text. For example, a centre at
                ' (1,3,4) gives the key "0=1 ".
                If c(a) = 1 OrElse c(a) = 5 Then key &= a & "=" & c(a) & " " : colour &= a & ":" & colours(a) & " "
            Next
            ' The key ends with a space, so Split yields one part more than the number of faces
            ' touched. With faces 1, a face's nine inner pieces share one key; with faces 2, the
            ' three middle pieces of an edge share one key. Corners touch three faces and never
            ' match.
            If key.Split(" "c).Length - 1 <> faces Then Continue For
            If Not groups.ContainsKey(key) Then groups(key) = New List(Of String)
            groups(key).Add(colour)
        Next
        Return groups
    End Function

    ''' <summary>
    ''' Substring(2) drops the "axis:" prefix, so besides each face showing one colour, the six
    ''' faces must show six different colours.
    ''' </summary>
    Private Shared Function CentresSolved(f As Form1) As Boolean
        Dim faces = Pieces(f, 1)
        Return faces.Values.All(Function(g) g.Distinct().Count() = 1) AndAlso
               faces.Values.Select(Function(g) g(0).Substring(2)).Distinct().Count() = 6
    End Function

    Private Shared Function EdgesWhole(f As Form1) As Boolean
        ' Each of the twelve edge keys must hold exactly three pieces, and all three must show the
        ' same colour pair.
        Return Pieces(f, 2).Values.All(Function(g) g.Count = 3 AndAlso g.Distinct().Count() = 1)
    End Function

    Private Shared Sub NewScramble(f As Form1)
        ' Resetting before scrambling makes each scramble start from the start cube rather than
        ' from the last test's cube.
        f.Button5.PerformClick()
        f.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub OpensOnTheStartCube()
        Using f = Open()
            For i = 1 To 5
                For j = 1 To 5
                    ' Start colours: top (y=5) shows 4, bottom 5, z=5 shows 1, z=1 shows 7, x=1
                    ' shows 2 and x=5 shows 6.
                    Assert.Equal(4, Sticker(f, i, 5, j, 1))
                    Assert.Equal(5, Sticker(f, i, 1, j, 1))
                    Assert.Equal(1, Sticker(f, i, j, 5, 2))
                    Assert.Equal(7, Sticker(f, i, j, 1, 2))
                    Assert.Equal(2, Sticker(f, 1, i, j, 0))
                    Assert.Equal(6, Sticker(f, 5, i, j, 0))
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub FaceTurnsMoveTheirLayerAndMinusUndoesThem()
        Using f = Open()
            ' plus button, minus button, a sticker of the turned layer and the colour it must take
            Dim turns = {
                ({f.Button6, f.Button38}, {5, 5, 3, 1}, 1), ({f.Button19, f.Button40}, {1, 5, 3, 1}, 1),
                ({f.Button4, f.Button37}, {3, 5, 5, 2}, 6), ({f.Button23, f.Button34}, {3, 1, 5, 2}, 6),
                ({f.Button41, f.Button15}, {3, 5, 5, 1}, 2), ({f.Button14, f.Button17}, {3, 5, 1, 1}, 2)}
            ' After each plus turn, one sticker of the turned layer must show the colour of a
            ' neighbouring face. The minus button must then return every colour exactly, because
            ' Solved compares the whole cube with z1.
            For Each t In turns
                t.Item1(0).PerformClick()
                Dim at = t.Item2
                Assert.Equal(t.Item3, Sticker(f, at(0), at(1), at(2), at(3)))
                t.Item1(1).PerformClick()
                Assert.True(Solved(f), t.Item1(0).Text & " then - leaves the cube turned")
            Next
        End Using
    End Sub

    <Fact>
    Public Sub WholeCubeTurnsKeepEveryFaceWholeAndMinusUndoesThem()
        Using f = Open()
            ' X 90゜ front to top, Y 90゜ right to front, Z 90゜ left to top
            Dim turns = {({f.Button21, f.Button8}, {3, 5, 3, 1}, 1), ({f.Button18, f.Button24}, {3, 3, 5, 2}, 6),
                         ({f.Button11, f.Button35}, {3, 5, 3, 1}, 2)}
            For Each t In turns
                t.Item1(0).PerformClick()
                Dim at = t.Item2
                Assert.Equal(t.Item3, Sticker(f, at(0), at(1), at(2), at(3)))
                ' A whole-cube turn only moves faces, so centres stay uniform and distinct, edges
                ' stay paired, and the top, z=5 and x=5 faces must each match their own centre
                ' sticker.
                Assert.True(CentresSolved(f) AndAlso EdgesWhole(f))
                For i = 1 To 5
                    For j = 1 To 5
                        Assert.Equal(Sticker(f, 3, 5, 3, 1), Sticker(f, i, 5, j, 1))
                        Assert.Equal(Sticker(f, 3, 3, 5, 2), Sticker(f, i, j, 5, 2))
                        Assert.Equal(Sticker(f, 5, 3, 3, 0), Sticker(f, 5, i, j, 0))
                    Next
                Next
                t.Item1(1).PerformClick()
                Assert.True(Solved(f), t.Item1(0).Text & " then - leaves the cube turned")
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SliceButtonsTurnTheThreeInnerLayers()
        Using f = Open()
            f.Button10.PerformClick()
            For i = 1 To 5
                For j = 1 To 5
                    ' Button10 turns only columns 2 to 4, so the top takes colour 1 there while
                    ' columns 1 and 5 keep 4.
                    Assert.Equal(If(i = 1 OrElse i = 5, 4, 1), Sticker(f, i, 5, j, 1))
                Next
            Next
            f.Button39.PerformClick()
            Assert.True(Solved(f))
            f.Button12.PerformClick()
            For i = 1 To 5
                For j = 1 To 5
                    ' Button12 turns rows 2 to 4: the z=5 face shows 6 there and keeps 1 on rows 1
                    ' and 5.
                    Assert.Equal(If(j = 1 OrElse j = 5, 1, 6), Sticker(f, i, j, 5, 2))
                Next
            Next
            f.Button36.PerformClick()
            Assert.True(Solved(f))
            f.Button16.PerformClick()
            For i = 1 To 5
                For j = 1 To 5
                    Assert.Equal(If(j = 1 OrElse j = 5, 4, 2), Sticker(f, i, 5, j, 1))
                Next
            Next
            f.Button13.PerformClick()
            Assert.True(Solved(f))
        End Using
    End Sub

    <Fact>
    Public Sub ScrambleTurnsTwentyTimesAndRecordsTheTurns()
        Using f = Open()
            f.Button1.PerformClick()
            ' A scramble must be exactly 20 turns, each a letter from the set followed by "+".
            Assert.Matches("^([RrxlLTtyuUFzfbB]\+){20}$", f.TextBox3.Text)
            Assert.False(Solved(f))
        End Using
    End Sub

    <Fact>
    Public Sub ResetRestoresTheStartCubeAndEmptiesTheBoxes()
        Using f = Open()
            f.Button1.PerformClick()
            f.Button2.PerformClick()
            f.Button5.PerformClick()
            Assert.True(Solved(f))
            For Each box In {f.TextBox1, f.TextBox2, f.TextBox3, f.TextBox4}
                Assert.Equal("", box.Text)
            Next
            Assert.Equal("", f.Label1.Text)
            ' A plus/minus pair after reset must leave the cube solved, so turns act on the
            ' restored cube.
            f.Button6.PerformClick()
            f.Button38.PerformClick()
            Assert.True(Solved(f), "a turn after リセット starts from the cube before it")
        End Using
    End Sub

    <Fact>
    Public Sub SampleScramblesTheCubeAndFullSolveSolvesIt()
        Using f = Open()
            f.Button7.PerformClick()
            Assert.False(Solved(f))
            ' Unlike the random scramble, the sample may record minus turns as well.
            Assert.Matches("^([RrxlLTtyuUFzfbB][+-])+$", f.TextBox3.Text)
            f.Button3.PerformClick()
            Assert.True(Solved(f))
        End Using
    End Sub

    <Fact>
    Public Sub StageOneSolvesTheSixCentres()
        Using f = Open()
            For k = 1 To 20
                NewScramble(f)
                f.Button2.PerformClick()
                ' Labels use a full-width colon after the stage number.
                Assert.StartsWith("1：", f.Label1.Text)
                Assert.True(CentresSolved(f), "centres left unsolved after " & f.TextBox3.Text)
                ' TextBox4 holds two characters per turn, so TextBox2 must equal the turn count.
                ' For example, "R+L-" has length 4 and gives "2"; an odd length would give a ".5"
                ' text and fail.
                Assert.Equal(CStr(f.TextBox4.Text.Length / 2), f.TextBox2.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub StagesTwoAndThreeMakeEveryEdgeWhole()
        Using f = Open()
            For k = 1 To 20
                NewScramble(f)
                For stage = 1 To 3
                    f.Button2.PerformClick()
                Next
                ' Three step clicks end at stage 3, where centres and edges must both be done.
                Assert.StartsWith("3：", f.Label1.Text)
                Assert.True(EdgesWhole(f) AndAlso CentresSolved(f), "edges left unpaired after " & f.TextBox3.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub FullSolveRestoresTheStartCube()
        Using f = Open()
            For k = 1 To 20
                NewScramble(f)
                f.Button3.PerformClick()
                Assert.True(Solved(f), "not solved after " & f.TextBox3.Text)
                Assert.Equal(CStr(f.TextBox4.Text.Length / 2), f.TextBox2.Text)
                ' TextBox1 must hold a positive number after a full solve.
                Assert.True(Double.Parse(f.TextBox1.Text) > 0)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub StepSolveNamesEachOfTheSevenStagesAndSolves()
        Using f = Open()
            NewScramble(f)
            For stage = 1 To 7
                f.Button2.PerformClick()
                Assert.StartsWith(stage & "：", f.Label1.Text)
            Next
            Assert.True(Solved(f), "not solved after " & f.TextBox3.Text)
            Dim turns = f.TextBox4.Text
            ' A step click on a cube solved by stage 7 must add no turns to TextBox4.
            f.Button2.PerformClick()
            Assert.Equal(turns, f.TextBox4.Text)
            f.Button1.PerformClick()
            ' A new scramble without reset must start the stages again at 1.
            f.Button2.PerformClick()
            Assert.StartsWith("1：", f.Label1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FullSolveOfASolvedCubeLeavesItSolved()
        Using f = Open()
            ' Solving a cube that is already solved must not turn it away from the start cube.
            f.Button3.PerformClick()
            Assert.True(Solved(f))
        End Using
    End Sub

End Class
