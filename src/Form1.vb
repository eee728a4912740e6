' Simulates, draws and solves a 5×5×5 cube puzzle on a WinForms form. The whole state is the array
' z0 of 145 cells, each with a grid position, the colour seen along each axis and the faces to
' draw. 回転 reads move strings, turns the colours through the scratch array c0, copies them back
' and redraws every cell through 描画, 投影変換 and 彩色. Buttons scramble the cube, reset it to the
' solved snapshot z1, apply single moves, or run the solver stages 解1 to 解7, which Button2 and
' Button3 only run in that order. Every move is logged in 文字列0 and 文字列1, and half the log length
' is shown as the move count.
Option Strict On
Imports VB = Microsoft.VisualBasic
Public Class Form1

#Region "定数"
    ''' <summary>
    ''' Degree-to-radian factor. ax and ay are the fixed 25° tilts of the oblique view used by 投影変換.
    ''' </summary>
    Const rd As Double = Math.PI / 180
    Const ax As Double = 25 * rd
    Const ay As Double = -25 * rd
    ''' <summary>
    ''' Edge length in pixels of one cell. Grid coordinates 1..5 are multiplied by it before
    ''' projection, and 描画 draws each face as an l-by-l square reaching toward smaller coordinates.
    ''' </summary>
    Const l As Integer = 45
    ''' <summary>
    ''' Each string turns all five slices along one axis, which turns the whole cube. The letters
    ''' are the five slice names of that axis, e.g. R r x l L for xx=5 down to xx=1.
    ''' </summary>
    Const x90 As String = "R+r+x+l+L+" 'X90°回転
    Const y90 As String = "T+t+y+u+U+" 'Y90°回転
    Const z90 As String = "F+f+z+b+B+" 'Z90°回転
    ''' <summary>
    ''' The same whole-cube turns in the opposite direction.
    ''' </summary>
    Const xm90 As String = "R-r-x-l-L-"
    Const ym90 As String = "T-t-y-u-U-"
    Const zm90 As String = "F-f-z-b-B-"
    '###  基本的回転式の定義
    Const 右手 As String = "R+T+R-T+R+T+T+R-"
    ''' <summary>
    ''' These are fixed move strings of two-character tokens for 回転, combined with setup turns by
    ''' the solver. 中上Ⅹ to 底上十 lift cells into the top face's inner 3×3 in 中心九駒揃. 二駒, 三駒 and 反転1 to
    ''' 反転5 act on edge cells in 解2 and 解3.
    ''' </summary>
    Const 左手 As String = "L+T-L-T-L+T-T-L-"
    Const 中上Ⅹ As String = "r+T+r-"
    Const 底上Ⅹ As String = "r+r+T+r-r-"
    Const 中上十 As String = "r+T+x+T-r-T+x-"
    Const 底上十 As String = "r+r+T+x+x+T-r-r-T+x-x-"
    Const 二駒 As String = "r-T-R+T+r+" '右 
    Const 反転1 As String = "R-U-B-R+R+B+"
    Const 反転2 As String = "F+t+y+u+F+"
    Const 反転3 As String = "l-F+T-R+F-T+l+"
    Const 三駒 As String = "x-T-R+T+x+" '右
    Const 反転4 As String = "l-l-B+B+r-F+F+l-F+F+T-T-l-T-T-l+T-T-r+T-T-B+B+l-l-"
    Const 反転5 As String = "l-l-F-F-T+T+l-l-T+T+F-F-l-l-"
    ''' <summary>
    ''' 右下 and 左下 are used by 解5, 十字 by 解6, and 上隅1, 上隅0, 右手 and 左手 by 解7.
    ''' </summary>
    Const 右下 As String = "T+R+T-R-T-F-T+F+"
    Const 左下 As String = "T-L+T+L-T+F+T-F-"
    Const 十字 As String = "F-T-L+T+L-F+"
    Const 上隅1 As String = "L+T-L-T+R+T-L+T+L-R-"
    Const 上隅0 As String = "R+L+T+R-T-L-T+R+T-R-"
#End Region

#Region "構造体"
    ''' <summary>
    ''' One cell of the 5×5×5 grid. xx, yy and zz run 1..5 (9 in filler entries). cx, cy and cz are
    ''' the colours seen along x, y and z, with 9 meaning none. vf holds three '0'/'1' flags telling
    ''' 描画 whether to draw the x, y and z face, in that order. 回転 changes only the colours.
    ''' </summary>
    Public Structure 基本
        Dim xx As Integer
        Dim yy As Integer
        Dim zz As Integer
        Dim cx As Integer
        Dim cy As Integer
        Dim cz As Integer
        Dim vf As String
        Public Sub New(ByVal xx As Integer, _
          ByVal yy As Integer, _
          ByVal zz As Integer, _
          ByVal cx As Integer, _
          ByVal cy As Integer, _
          ByVal cz As Integer, _
          ByVal vf As String)
            Me.xx = xx
            Me.yy = yy
            Me.zz = zz
            Me.cx = cx
            Me.cy = cy
            Me.cz = cz
            Me.vf = vf
        End Sub
    End Structure
    '###  基本データ 
    '   向きによって３辺を持つ 色線1と色面2によって決められる
    '   ３辺は 軸xyzと 色cxyzとして定義
    '   色彩構造体は駒回転用として使用
    Public Structure 色彩w
        ''' <summary>
        ''' Colour triple only, used for the scratch array c0 that receives turned colours before
        ''' they are copied back into z0.
        ''' </summary>
        Dim cx As Integer
        Dim cy As Integer
        Dim cz As Integer
    End Structure
#End Region

    ''' <summary>
    ''' Stage counter for Button2. Each click advances it and runs the matching stage; Button1 and
    ''' Button5 set it back to 0.
    ''' </summary>
    Public stno As Integer
    ''' <summary>
    ''' Move log shown in TextBox3. 回転 appends every string it receives, and only Button1 and
    ''' Button5 clear it.
    ''' </summary>
    Public 文字列0 As String  '######
    ''' <summary>
    ''' Solver move log, cleared at the start of 解1 and by Button5 and shown in TextBox4. Its length
    ''' divided by 2 is the token count shown in TextBox2.
    ''' </summary>
    Public 文字列1 As String
    ''' <summary>
    ''' Times the solver from the start of 解1 to the end of 解7.
    ''' </summary>
    Dim sw As New Stopwatch   '＊＊＊＊

#Region "変数宣言"

    ''' <summary>
    ''' Cell indices of the ring being turned for the current token. It holds 20 entries for the
    ''' outer 16-cell ring, then 10 entries are reused for the inner 8-cell ring.
    ''' </summary>
    Dim tad(19) As Integer
    Dim tpn(21) As Integer
    ''' <summary>
    ''' Colour triplets of the four corners placed by 解4, one digit per colour.
    ''' </summary>
    Dim tpc(5) As String
    ''' <summary>
    ''' Cell table in its starting, solved state. The index is (5-zz)*30 + (5-yy)*5 + (xx-1), so
    ''' zz=5 is 0-24 and each further layer starts 30 later. Entries 25-29, 55-59, 85-89 and 115-119
    ''' are fillers that no ring reaches. Only faces at xx=5, yy=5 and zz=5 are flagged. Example:
    ''' index 4 is the corner at (5,5,5), showing 6 on x, 4 on y and 1 on z, with flags "111".
    ''' </summary>
    Dim z0() As 基本 = {New 基本(1, 5, 5, 2, 4, 1, "011"), _
        New 基本(2, 5, 5, 9, 4, 1, "011"), _
        New 基本(3, 5, 5, 9, 4, 1, "011"), _
        New 基本(4, 5, 5, 9, 4, 1, "011"), _
        New 基本(5, 5, 5, 6, 4, 1, "111"), _
        New 基本(1, 4, 5, 2, 9, 1, "001"), _
        New 基本(2, 4, 5, 9, 9, 1, "001"), _
        New 基本(3, 4, 5, 9, 9, 1, "001"), _
        New 基本(4, 4, 5, 9, 9, 1, "001"), _
        New 基本(5, 4, 5, 6, 9, 1, "101"), _
        New 基本(1, 3, 5, 2, 9, 1, "001"), _
        New 基本(2, 3, 5, 9, 9, 1, "001"), _
        New 基本(3, 3, 5, 9, 9, 1, "001"), _
        New 基本(4, 3, 5, 9, 9, 1, "001"), _
        New 基本(5, 3, 5, 6, 9, 1, "101"), _
        New 基本(1, 2, 5, 2, 9, 1, "001"), _
        New 基本(2, 2, 5, 9, 9, 1, "001"), _
        New 基本(3, 2, 5, 9, 9, 1, "001"), _
        New 基本(4, 2, 5, 9, 9, 1, "001"), _
        New 基本(5, 2, 5, 6, 9, 1, "101"), _
        New 基本(1, 1, 5, 2, 5, 1, "001"), _
        New 基本(2, 1, 5, 9, 5, 1, "001"), _
        New 基本(3, 1, 5, 9, 5, 1, "001"), _
        New 基本(4, 1, 5, 9, 5, 1, "001"), _
        New 基本(5, 1, 5, 6, 5, 1, "101"), _
        New 基本(9, 9, 9, 9, 9, 9, "000"), _
        New 基本(9, 9, 9, 9, 9, 9, "000"), _
        New 基本(9, 9, 9, 9, 9, 9, "000"), _
        New 基本(9, 9, 9, 9, 9, 9, "000"), _
        New 基本(9, 9, 9, 9, 9, 9, "000"), _
        New 基本(1, 5, 4, 2, 4, 9, "010"), _
        New 基本(2, 5, 4, 9, 4, 9, "010"), _
        New 基本(3, 5, 4, 9, 4, 9, "010"), _
        New 基本(4, 5, 4, 9, 4, 9, "010"), _
        New 基本(5, 5, 4, 6, 4, 9, "110"), _
        New 基本(1, 4, 4, 2, 9, 9, "000"), _
        New 基本(2, 4, 4, 9, 9, 9, "000"), _
        New 基本(3, 4, 4, 9, 9, 9, "000"), _
        New 基本(4, 4, 4, 9, 9, 9, "000"), _
        New 基本(5, 4, 4, 6, 9, 9, "100"), _
        New 基本(1, 3, 4, 2, 9, 9, "000"), _
        New 基本(2, 3, 4, 9, 9, 9, "000"), _
        New 基本(3, 3, 4, 9, 9, 9, "000"), _
        New 基本(4, 3, 4, 9, 9, 9, "000"), _
        New 基本(5, 3, 4, 6, 9, 9, "100"), _
        New 基本(1, 2, 4, 2, 9, 9, "000"), _
        New 基本(2, 2, 4, 9, 9, 9, "000"), _
        New 基本(3, 2, 4, 9, 9, 9, "000"), _
        New 基本(4, 2, 4, 9, 9, 9, "000"), _
        New 基本(5, 2, 4, 6, 9, 9, "100"), _
        New 基本(1, 1, 4, 2, 5, 9, "000"), _
        New 基本(2, 1, 4, 9, 5, 9, "000"), _
        New 基本(3, 1, 4, 9, 5, 9, "000"), _
        New 基本(4, 1, 4, 9, 5, 9, "000"), _
        New 基本(5, 1, 4, 6, 5, 9, "100"), _
        New 基本(9, 9, 9, 9, 9, 9, "000"), _
        New 基本(9, 9, 9, 9, 9, 9, "000"), _
        New 基本(9, 9, 9, 9, 9, 9, "000"), _
        New 基本(9, 9, 9, 9, 9, 9, "000"), _
        New 基本(9, 9, 9, 9, 9, 9, "000"), _
        New 基本(1, 5, 3, 2, 4, 9, "010"), _
        New 基本(2, 5, 3, 9, 4, 9, "010"), _
        New 基本(3, 5, 3, 9, 4, 9, "010"), _
        New 基本(4, 5, 3, 9, 4, 9, "010"), _
        New 基本(5, 5, 3, 6, 4, 9, "110"), _
        New 基本(1, 4, 3, 2, 9, 9, "000"), _
        New 基本(2, 4, 3, 9, 9, 9, "000"), _
        New 基本(3, 4, 3, 9, 9, 9, "000"), _
        New 基本(4, 4, 3, 9, 9, 9, "000"), _
        New 基本(5, 4, 3, 6, 9, 9, "100"), _
        New 基本(1, 3, 3, 2, 9, 9, "000"), _
        New 基本(2, 3, 3, 9, 9, 9, "000"), _
        New 基本(3, 3, 3, 9, 9, 9, "000"), _
        New 基本(4, 3, 3, 9, 9, 9, "000"), _
        New 基本(5, 3, 3, 6, 9, 9, "100"), _
        New 基本(1, 2, 3, 2, 9, 9, "000"), _
        New 基本(2, 2, 3, 9, 9, 9, "000"), _
        New 基本(3, 2, 3, 9, 9, 9, "000"), _
        New 基本(4, 2, 3, 9, 9, 9, "000"), _
        New 基本(5, 2, 3, 6, 9, 9, "100"), _
        New 基本(1, 1, 3, 2, 5, 9, "000"), _
        New 基本(2, 1, 3, 9, 5, 9, "000"), _
        New 基本(3, 1, 3, 9, 5, 9, "000"), _
        New 基本(4, 1, 3, 9, 5, 9, "000"), _
        New 基本(5, 1, 3, 6, 5, 9, "100"), _
        New 基本(9, 9, 9, 9, 9, 9, "000"), _
        New 基本(9, 9, 9, 9, 9, 9, "000"), _
        New 基本(9, 9, 9, 9, 9, 9, "000"), _
        New 基本(9, 9, 9, 9, 9, 9, "000"), _
        New 基本(9, 9, 9, 9, 9, 9, "000"), _
        New 基本(1, 5, 2, 2, 4, 9, "010"), _
        New 基本(2, 5, 2, 9, 4, 9, "010"), _
        New 基本(3, 5, 2, 9, 4, 9, "010"), _
        New 基本(4, 5, 2, 9, 4, 9, "010"), _
        New 基本(5, 5, 2, 6, 4, 9, "110"), _
        New 基本(1, 4, 2, 2, 9, 9, "000"), _
        New 基本(2, 4, 2, 9, 9, 9, "000"), _
        New 基本(3, 4, 2, 9, 9, 9, "000"), _
        New 基本(4, 4, 2, 9, 9, 9, "000"), _
        New 基本(5, 4, 2, 6, 9, 9, "100"), _
        New 基本(1, 3, 2, 2, 9, 9, "000"), _
        New 基本(2, 3, 2, 9, 9, 9, "000"), _
        New 基本(3, 3, 2, 9, 9, 9, "000"), _
        New 基本(4, 3, 2, 9, 9, 9, "000"), _
        New 基本(5, 3, 2, 6, 9, 9, "100"), _
        New 基本(1, 2, 2, 2, 9, 9, "000"), _
        New 基本(2, 2, 2, 9, 9, 9, "000"), _
        New 基本(3, 2, 2, 9, 9, 9, "000"), _
        New 基本(4, 2, 2, 9, 9, 9, "000"), _
        New 基本(5, 2, 2, 6, 9, 9, "100"), _
        New 基本(1, 1, 2, 2, 5, 9, "000"), _
        New 基本(2, 1, 2, 9, 5, 9, "000"), _
        New 基本(3, 1, 2, 9, 5, 9, "000"), _
        New 基本(4, 1, 2, 9, 5, 9, "000"), _
        New 基本(5, 1, 2, 6, 5, 9, "100"), _
        New 基本(9, 9, 9, 9, 9, 9, "000"), _
        New 基本(9, 9, 9, 9, 9, 9, "000"), _
        New 基本(9, 9, 9, 9, 9, 9, "000"), _
        New 基本(9, 9, 9, 9, 9, 9, "000"), _
        New 基本(9, 9, 9, 9, 9, 9, "000"), _
        New 基本(1, 5, 1, 2, 4, 7, "010"), _
        New 基本(2, 5, 1, 9, 4, 7, "010"), _
        New 基本(3, 5, 1, 9, 4, 7, "010"), _
        New 基本(4, 5, 1, 9, 4, 7, "010"), _
        New 基本(5, 5, 1, 6, 4, 7, "110"), _
        New 基本(1, 4, 1, 2, 9, 7, "000"), _
        New 基本(2, 4, 1, 9, 9, 7, "000"), _
        New 基本(3, 4, 1, 9, 9, 7, "000"), _
        New 基本(4, 4, 1, 9, 9, 7, "000"), _
        New 基本(5, 4, 1, 6, 9, 7, "100"), _
        New 基本(1, 3, 1, 2, 9, 7, "000"), _
        New 基本(2, 3, 1, 9, 9, 7, "000"), _
        New 基本(3, 3, 1, 9, 9, 7, "000"), _
        New 基本(4, 3, 1, 9, 9, 7, "000"), _
        New 基本(5, 3, 1, 6, 9, 7, "100"), _
        New 基本(1, 2, 1, 2, 9, 7, "000"), _
        New 基本(2, 2, 1, 9, 9, 7, "000"), _
        New 基本(3, 2, 1, 9, 9, 7, "000"), _
        New 基本(4, 2, 1, 9, 9, 7, "000"), _
        New 基本(5, 2, 1, 6, 9, 7, "100"), _
        New 基本(1, 1, 1, 2, 5, 7, "000"), _
        New 基本(2, 1, 1, 9, 5, 7, "000"), _
        New 基本(3, 1, 1, 9, 5, 7, "000"), _
        New 基本(4, 1, 1, 9, 5, 7, "000"), _
        New 基本(5, 1, 1, 6, 5, 7, "100")}
    '　　回転IJK番地の定義***************
    '   駒の番号 001   ************************
    '        平面 000    051    101
    '        回転 000=全方向 
    '               111=X軸 121=Y軸 141=Z軸
    '               00IJK=駒番号　JT,TJ=中間番号記録
    '###基本データ 
    '###  IJK色塗別配置
    '       番地ポインター i=色１＊100＊色２
    '                 例 55+I 51＊00＊51 →真ん中
    '       　　　		　1-4	5-8	    1-4
    '             I      J=0  0    4 5    3-2  
    '           111      7 12 17  11 16 21
    '           151      1  2  3   5  6  7
    '           101      0  0  0   0  0  0
    '           051      1  2  3   5  6  7
    '           011      7 12 17  11 16 21
    '           000      6  7  8  13 14 15
    '           000      0  1 30  31 60  6
    '###  基本的回転式の定義
    '                1-3と色0をY軸で8回転入れ替え +方向*2-1 -方向*2-1 
    Dim z1(144) As 基本, z2(144) As 基本
    ''' <summary>
    ''' Scratch colours for 回転. Turned cells are written here from z0, then all 145 are copied back,
    ''' so c0 must equal z0 on entry or stale colours overwrite z0. Form1_Paint and Button5 set it,
    ''' and each token leaves the two equal.
    ''' </summary>
    Dim c0(144) As 色彩w

    ''' <summary>
    ''' Outer rings, one row per axis: the 16 border cells of the xx=1, yy=5 and zz=5 slices in
    ''' walking order, with the first four repeated. Moving four places along a ring is a quarter
    ''' turn, so tad(k) goes to tad(k+4). Adding 1..4, 5..20 or 30..120 shifts a ring to the other
    ''' slices along x, y or z. Every index stays below 25 mod 30, so fillers are never touched.
    ''' </summary>
    Dim ad(,) As Integer = _
    {{0, 30, 60, 90, 120, 125, 130, 135, 140, 110, 80, 50, 20, 15, 10, 5, 0, 30, 60, 90}, _
   {0, 30, 60, 90, 120, 121, 122, 123, 124, 94, 64, 34, 4, 3, 2, 1, 0, 30, 60, 90}, _
   {0, 1, 2, 3, 4, 9, 14, 19, 24, 23, 22, 21, 20, 15, 10, 5, 0, 1, 2, 3}}
    ''' <summary>
    ''' Inner rings: the eight cells around the centres of the xx=1, yy=5 and zz=5 faces, first two
    ''' repeated, so a quarter turn moves tad(k) to tad(k+2). Only outer faces use them, with
    ''' offsets 4, 20 and 120. Face centres (70, 62, 12 and their shifts) never move.
    ''' </summary>
    Dim ad2(,) As Integer = _
    {{35, 65, 95, 100, 105, 75, 45, 40, 35, 65}, _
     {31, 61, 91, 92, 93, 63, 33, 32, 31, 61}, _
     {6, 7, 8, 13, 18, 17, 16, 11, 6, 7}}
    ''' <summary>
    ''' The three middle cells of each of the 12 edges, in groups of three. For example, 1, 2, 3 is
    ''' the edge at yy=5, zz=5, and 50, 80, 110 is the edge at xx=1, yy=1.
    ''' </summary>
    Dim adE() As Integer = _
    {1, 2, 3, 30, 60, 90, 34, 64, 94, 121, 122, 123, 5, 10, 15, 9, 14, _
     19, 125, 130, 135, 129, 134, 139, 21, 22, 23, 50, 80, 110, 54, 84, 114, _
     141, 142, 143}
#End Region

#Region "地図描画・座標変換・彩色"

    ''' <summary>
    ''' Draws up to three faces of the cell whose far corner is at (x, y, z). Each set vf flag
    ''' projects a square spanning l back along the other two axes and fills it with that axis's
    ''' colour.
    ''' </summary>
    Private Sub 描画(ByVal x As Single, _
                   ByVal y As Single, _
                   ByVal z As Single, _
                   ByVal Cx As Integer, _
                   ByVal Cy As Integer, _
                   ByVal Cz As Integer, _
                   ByVal 可視fl As String)

        Dim px1, px2, px3, px4, py1, py2, py3, py4 As Single
        ' The x face lies in the plane x, spanning l down in y and back in z.
        If Mid(可視fl, 1, 1) = "1" Then
            投影変換(x, y, z, px1, py1)
            投影変換(x, y, z - l, px2, py2)
            投影変換(x, y - l, z - l, px3, py3)
            投影変換(x, y - l, z, px4, py4)
            彩色(Cx, px1, py1, px2, py2, px3, py3, px4, py4)  ''''''
        End If
        If Mid(可視fl, 2, 1) = "1" Then
            投影変換(x, y, z, px1, py1)
            投影変換(x, y, z - l, px2, py2)
            投影変換(x - l, y, z - l, px3, py3)
            投影変換(x - l, y, z, px4, py4)
            彩色(Cy, px1, py1, px2, py2, px3, py3, px4, py4)  ''''''
        End If
        If Mid(可視fl, 3, 1) = "1" Then
            投影変換(x, y, z, px1, py1)
            投影変換(x - l, y, z, px2, py2)
            投影変換(x - l, y - l, z, px3, py3)
            投影変換(x, y - l, z, px4, py4)
            彩色(Cz, px1, py1, px2, py2, px3, py3, px4, py4)  ''''''
        End If
    End Sub
    Private Sub 投影変換(ByVal x As Single, _
                      ByVal y As Single, _
                      ByVal z As Single, _
                      ByRef px As Single, _
                      ByRef py As Single)

        ' Oblique projection: x and z are rotated by ay, y is tilted by ax, and the origin is
        ' shifted to (170, 300) with screen y growing downward. Example: (45, 0, 0) gives px =
        ' 45·cos25° + 170 ≈ 210.8 and py = 300 + 45·sin25°·sin25° ≈ 308.0.
        px = CSng(x * Math.Cos(ay) + z * Math.Sin(ay) + 170)
        py = CSng(300 - y * Math.Cos(ax) + z * Math.Cos(ay) * Math.Sin(ax) - x * Math.Sin(ax) * Math.Sin(ay))

    End Sub
    ''' <summary>
    ''' Outlines the quadrilateral in black and fills it by colour code: 1 blue, 2 sea green, 4
    ''' crimson, 5 coral, 6 yellow, 7 white. Any other code, such as 9, leaves only the outline.
    ''' </summary>
    Private Sub 彩色(ByVal col As Integer, _
                 ByVal Px1 As Single, _
                 ByVal Py1 As Single, _
                 ByVal Px2 As Single, _
                 ByVal Py2 As Single, _
                 ByVal Px3 As Single, _
                 ByVal Py3 As Single, _
                 ByVal Px4 As Single, _
                 ByVal Py4 As Single)

        ' A new Graphics is made on the form for each face and disposed at the end. What is drawn
        ' this way is lost when the form repaints; Form1_Paint draws every cell again from z0.
        Dim g As Graphics = CreateGraphics()
        Dim pen As New Pen(Color.Black, 2)
        Dim p1 As New Point(CInt(Px1), CInt(Py1))
        Dim p2 As New Point(CInt(Px2), CInt(Py2))
        Dim p3 As New Point(CInt(Px3), CInt(Py3))
        Dim p4 As New Point(CInt(Px4), CInt(Py4))
        Dim po(3) As Point
        po(0) = p1 : po(1) = p2 : po(2) = p3 : po(3) = p4
        g.DrawPolygon(pen, po)
        Select Case col
            Case 1 : g.FillPolygon(Brushes.Blue, po)
            Case 2 : g.FillPolygon(Brushes.MediumSeaGreen, po)
            Case 4 : g.FillPolygon(Brushes.Crimson, po)
            Case 5 : g.FillPolygon(Brushes.Coral, po)
            Case 6 : g.FillPolygon(Brushes.Yellow, po)
            Case 7 : g.FillPolygon(Brushes.White, po)
        End Select
        pen.Dispose()
        g.Dispose()
    End Sub
#End Region

#Region "回転式"
    ''' <summary>
    ''' Applies a move string of tokens, each a letter followed by '+' or '-'. L l x r R pick
    ''' xx=1..5, T t y u U pick yy=5..1, and F f z b B pick zz=5..1. For each token, the slice's
    ''' outer ring moves four cells and, for face letters, the inner ring moves two. The cube is
    ''' redrawn after every token.
    ''' </summary>
    Private Sub 回転(ByVal Ast As String) '''''
        Dim st As String
        Dim え As String
        Dim え7 As String
        Dim お As String
        Dim j As Integer, k As Integer  '*******
        Dim id As Integer

        文字列0 = 文字列0 & Ast '*******
        文字列1 = 文字列1 & Ast '*******
        ' Tokens start at positions 1, 3, 5 and so on. In an odd-length string the last letter is
        ' read without a sign and matches no move.
        For id = 1 To Len(Ast) Step 2
            ' Fills tad with the slice's ring. Example: "R" gives ad row 0 plus 4, that is 4, 34,
            ' 64, 94, 124, 129…, the border of the xx=5 slice. An unknown letter leaves tad as it
            ' was, and no case below matches it, though the copy-back and redraw still run.
            For k = 0 To 19
                え = Mid(Ast, id, 1)
                If え = "L" Then
                    tad(k) = ad(0, k)
                ElseIf え = "l" Then
                    tad(k) = ad(0, k) + 1
                ElseIf え = "x" Then
                    tad(k) = ad(0, k) + 2
                ElseIf え = "r" Then
                    tad(k) = ad(0, k) + 3
                ElseIf え = "R" Then
                    tad(k) = ad(0, k) + 4
                ElseIf え = "T" Then
                    tad(k) = ad(1, k)
                ElseIf え = "t" Then
                    tad(k) = ad(1, k) + 5
                ElseIf え = "y" Then
                    tad(k) = ad(1, k) + 10
                ElseIf え = "u" Then
                    tad(k) = ad(1, k) + 15
                ElseIf え = "U" Then
                    tad(k) = ad(1, k) + 20
                ElseIf え = "F" Then
                    tad(k) = ad(2, k)
                ElseIf え = "f" Then
                    tad(k) = ad(2, k) + 30
                ElseIf え = "z" Then
                    tad(k) = ad(2, k) + 60
                ElseIf え = "b" Then
                    tad(k) = ad(2, k) + 90
                ElseIf え = "B" Then
                    tad(k) = ad(2, k) + 120
                End If
            Next
            '         *【４方向ローテーション】*
            For k = 0 To 15
                お = Mid(Ast, id, 2)
                ' '+' moves each ring cell four places forward, tad(k) into tad(k+4), and '-'
                ' moves it four places back. Turning about x keeps cx and swaps cy with cz; about
                ' y it swaps cx with cz; about z it swaps cx with cy. Example for "R+": cell 4
                ' (yy=5, zz=5) goes to 124 (yy=5, zz=1), its cy becoming cz there and its cz
                ' becoming cy.
                If お = "R+" Or お = "r+" Or お = "x+" Or お = "l+" Or お = "L+" Then
                    c0(tad(k + 4)).cx = z0(tad(k)).cx
                    c0(tad(k + 4)).cz = z0(tad(k)).cy
                    c0(tad(k + 4)).cy = z0(tad(k)).cz
                ElseIf お = "T+" Or お = "t+" Or お = "y+" Or お = "u+" Or お = "U+" Then
                    c0(tad(k + 4)).cz = z0(tad(k)).cx
                    c0(tad(k + 4)).cy = z0(tad(k)).cy
                    c0(tad(k + 4)).cx = z0(tad(k)).cz
                ElseIf お = "F+" Or お = "f+" Or お = "z+" Or お = "b+" Or お = "B+" Then
                    c0(tad(k + 4)).cy = z0(tad(k)).cx
                    c0(tad(k + 4)).cx = z0(tad(k)).cy
                    c0(tad(k + 4)).cz = z0(tad(k)).cz
                ElseIf お = "R-" Or お = "r-" Or お = "x-" Or お = "l-" Or お = "L-" Then
                    c0(tad(k)).cx = z0(tad(k + 4)).cx
                    c0(tad(k)).cz = z0(tad(k + 4)).cy
                    c0(tad(k)).cy = z0(tad(k + 4)).cz
                ElseIf お = "T-" Or お = "t-" Or お = "y-" Or お = "u-" Or お = "U-" Then
                    c0(tad(k)).cz = z0(tad(k + 4)).cx
                    c0(tad(k)).cy = z0(tad(k + 4)).cy
                    c0(tad(k)).cx = z0(tad(k + 4)).cz
                ElseIf お = "F-" Or お = "f-" Or お = "z-" Or お = "b-" Or お = "B-" Then
                    c0(tad(k)).cy = z0(tad(k + 4)).cx
                    c0(tad(k)).cx = z0(tad(k + 4)).cy
                    c0(tad(k)).cz = z0(tad(k + 4)).cz
                End If
            Next
            '           *【８方向ローテーション】*
            For k = 0 To 9
                ' Only the six outer face letters load an inner ring. For other letters tad keeps
                ' its outer values, which the next loop ignores because no case matches.
                st = Mid(Ast, id, 1)
                If st = "L" Then
                    tad(k) = ad2(0, k)
                ElseIf st = "R" Then
                    tad(k) = ad2(0, k) + 4
                ElseIf st = "T" Then
                    tad(k) = ad2(1, k)
                ElseIf st = "U" Then
                    tad(k) = ad2(1, k) + 20
                ElseIf st = "F" Then
                    tad(k) = ad2(2, k)
                ElseIf st = "B" Then
                    tad(k) = ad2(2, k) + 120
                End If
            Next
            ' Quarter turn of the inner ring, two places along it. Only the colour on the turning
            ' axis is copied.
            For k = 0 To 7
                え7 = Mid(Ast, id, 2)
                If え7 = "R+" Or え7 = "L+" Then
                    c0(tad(k + 2)).cx = z0(tad(k)).cx
                ElseIf え7 = "T+" Or え7 = "U+" Then
                    c0(tad(k + 2)).cy = z0(tad(k)).cy
                ElseIf え7 = "F+" Or え7 = "B+" Then
                    c0(tad(k + 2)).cz = z0(tad(k)).cz
                ElseIf え7 = "R-" Or え7 = "L-" Then
                    c0(tad(k)).cx = z0(tad(k + 2)).cx
                ElseIf え7 = "T-" Or え7 = "U-" Then
                    c0(tad(k)).cy = z0(tad(k + 2)).cy
                ElseIf え7 = "F-" Or え7 = "B-" Then
                    c0(tad(k)).cz = z0(tad(k + 2)).cz
                End If
            Next
            ' Writes the turned colours back. Cells outside the rings get their own unchanged
            ' values from c0.
            For j = 0 To 144
                z0(j).cx = c0(j).cx
                z0(j).cy = c0(j).cy
                z0(j).cz = c0(j).cz
            Next
            ' Redraws all 145 cells after every token, so a long string draws the cube once per
            ' token.
            For j = 0 To 144
                描画(z0(j).xx * l, z0(j).yy * l, z0(j).zz * l, z0(j).cx, z0(j).cy, z0(j).cz, z0(j).vf)
            Next
        Next
    End Sub
#End Region

#Region "補助関数"

    ''' <summary>
    ''' Finds a piece by the product of its three colour codes, so their order does not matter;
    ''' 駒番号(5, 9, 9) matches any cell whose colours multiply to 405. The scan runs to the end and
    ''' returns the last matching index, or 999 when none matches.
    ''' </summary>
    Private Function 駒番号(ByVal 色1 As Integer, _
                          ByVal 色2 As Integer, _
                          ByVal 色3 As Integer) As Integer
        '  上段1,2,3の駒番号を見つける　同時にセンター駒を見つける
        '  第1段で考える キューブ番号=色*色*色で求める
        '  同一駒=0+位置  異位置=999
        Dim j As Integer, i As Integer
        i = 999
        For j = 0 To 144
            If z0(j).cx * z0(j).cy * z0(j).cz = 色1 * 色2 * 色3 Then
                i = j
            End If
        Next
        Return i
    End Function

    ''' <summary>
    ''' Repeats the move string 方法 until a condition holds. A 6-character condition "nnnA=v"
    ''' compares axis A (X, Y or Z) of cell nnn with digit v; for example "000Z=1" turns until
    ''' z0(0).cz is 1. A 9-character condition "nnnA=mmmA" compares the same axis of cells nnn and
    ''' mmm, for X or Z only. Other lengths or axes do nothing, and repeats have no cap.
    ''' </summary>
    Private Sub 色合せ(ByVal 条件 As String, ByVal 方法 As String)
        Select Case Len(条件)
            Case 6
                Select Case Mid(条件, 4, 1)
                    Case "X" : While z0(CInt(Val(Mid(条件, 1, 3)))).cx <> Val(Mid(条件, 6, 1)) : 回転(方法) : End While
                    Case "Y" : While z0(CInt(Val(Mid(条件, 1, 3)))).cy <> Val(Mid(条件, 6, 1)) : 回転(方法) : End While
                    Case "Z" : While z0(CInt(Val(Mid(条件, 1, 3)))).cz <> Val(Mid(条件, 6, 1)) : 回転(方法) : End While
                End Select
            Case 9

                Select Case Mid(条件, 4, 1)
                    Case "X" : While z0(CInt(Val(Mid(条件, 1, 3)))).cx <> z0(CInt(Val(Mid(条件, 6, 3)))).cx : 回転(方法) : End While
                    Case "Z" : While z0(CInt(Val(Mid(条件, 1, 3)))).cz <> z0(CInt(Val(Mid(条件, 6, 3)))).cz : 回転(方法) : End While
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Counts how many checks of the named pattern pass. Most types have four checks; 全体揃E2 and
    ''' 全体揃E3 have twelve, one per edge. An unknown name returns 0.
    ''' </summary>
    Private Function 駒数(ByVal 型 As String) As Integer
        'IJK色塗別配置
        'i = 101 平面番号
        'j = 000 基本的制約条件
        'k = 155 中心との位置関係
        Dim 駒計, p1, p2, p3, i As Integer
        駒計 = 0
        Select Case 型
            Case "中段揃E" '条件2 上面揃 Ｅ
                ' For each vertical edge, its cell at yy=4 must match the neighbour along x on z
                ' and the neighbour along z on x.
                If z0(5).cz = z0(6).cz And z0(5).cx = z0(35).cx Then 駒計 += 1
                If z0(9).cz = z0(8).cz And z0(9).cx = z0(39).cx Then 駒計 += 1
                If z0(125).cz = z0(126).cz And z0(125).cx = z0(95).cx Then 駒計 += 1
                If z0(129).cz = z0(128).cz And z0(129).cx = z0(99).cx Then 駒計 += 1

            Case "上面二端揃E" '条件2 上面揃 Ｅ
                ' Top edges whose two end cells are the same piece by colour product.
                If 同一駒(1, 3) = 0 Then 駒計 += 1
                If 同一駒(30, 90) = 0 Then 駒計 += 1
                If 同一駒(34, 94) = 0 Then 駒計 += 1
                If 同一駒(121, 123) = 0 Then 駒計 += 1

            Case "上面揃E" '条件2 上面揃 Ｅ
                ' A top edge counts when all three of its cells show the same colours on its two
                ' visible axes.
                If z0(1).cy = z0(2).cy And z0(2).cy = z0(3).cy _
                    And _
                z0(1).cz = z0(2).cz And z0(2).cz = z0(3).cz Then 駒計 += 1
                If z0(30).cy = z0(60).cy And z0(60).cy = z0(90).cy _
                    And _
                z0(30).cx = z0(60).cx And z0(60).cx = z0(90).cx Then 駒計 += 1
                If z0(34).cy = z0(64).cy And z0(64).cy = z0(94).cy _
                    And _
                z0(34).cx = z0(64).cx And z0(64).cx = z0(94).cx Then 駒計 += 1
                If z0(121).cy = z0(122).cy And z0(122).cy = z0(123).cy _
                    And _
                  z0(121).cz = z0(122).cz And z0(122).cz = z0(123).cz Then 駒計 += 1

            Case "上面赤C" '条件1 上面赤 中心エッジ
                ' Top corners showing colour 4 on top.
                If z0(0).cy = 4 Then 駒計 += 1
                If z0(4).cy = 4 Then 駒計 += 1
                If z0(120).cy = 4 Then 駒計 += 1
                If z0(124).cy = 4 Then 駒計 += 1

            Case "上面赤E" 'OK
                ' Top edges, judged by their first cell, showing 4 on top.
                If z0(1).cy = 4 Then 駒計 += 1
                If z0(30).cy = 4 Then 駒計 += 1
                If z0(34).cy = 4 Then 駒計 += 1
                If z0(121).cy = 4 Then 駒計 += 1

            Case "上段非赤E" 'OK
                ' Top edges with 4 on neither visible axis.
                If z0(1).cy <> 4 And z0(1).cz <> 4 Then 駒計 += 1
                If z0(30).cx <> 4 And z0(30).cy <> 4 Then 駒計 += 1
                If z0(34).cx <> 4 And z0(34).cy <> 4 Then 駒計 += 1
                If z0(121).cy <> 4 And z0(121).cz <> 4 Then 駒計 += 1

            Case "上段側面揃C" '上面赤側面色
                ' Adjacent top corners that agree on the side they share.
                If z0(0).cz = z0(4).cz Then 駒計 += 1
                If z0(4).cx = z0(124).cx Then 駒計 += 1
                If z0(0).cx = z0(120).cx Then 駒計 += 1
                If z0(120).cz = z0(124).cz Then 駒計 += 1

            Case "上段揃E" '上面赤側面色
                ' The same four checks as 上段側面揃C.
                If z0(0).cz = z0(4).cz Then 駒計 += 1
                If z0(4).cx = z0(124).cx Then 駒計 += 1
                If z0(0).cx = z0(120).cx Then 駒計 += 1
                If z0(120).cz = z0(124).cz Then 駒計 += 1

            Case "上段側面揃" '上面側面揃 5x 5gyokaido
                ' Each top corner is compared with the top edge cell next to it, on both its top
                ' and side colour.
                If z0(0).cz = z0(1).cz And z0(0).cy = z0(1).cy Then 駒計 += 1
                If z0(4).cx = z0(34).cx And z0(4).cy = z0(34).cy Then 駒計 += 1
                If z0(124).cz = z0(123).cz And z0(124).cy = z0(123).cy Then 駒計 += 1
                If z0(120).cx = z0(90).cx And z0(120).cy = z0(90).cy Then 駒計 += 1

            Case "全体揃E2"
                'EC覚え

                For i = 0 To 33 Step 3
                    ' Compares the two outer cells of each edge on all three colours; 解2 stops
                    ' when all 12 agree.
                    p1 = adE(i) : p2 = adE(i + 2)
                    If z0(p1).cx = z0(p2).cx And _
                        z0(p1).cy = z0(p2).cy And _
                        z0(p1).cz = z0(p2).cz Then
                        駒計 += 1
                    End If
                Next

            Case "全体揃E3"
                'EC覚え
                For i = 0 To 33 Step 3
                    ' An edge counts when its three cells are one piece by product and the first
                    ' two show identical colours; 解3 stops at 12.
                    p1 = adE(i) : p2 = adE(i + 1) : p3 = adE(i + 2)
                    If 同一駒(p1, p2) = 0 And _
                       同一駒(p2, p3) = 0 And _
                        z0(p1).cx = z0(p2).cx And _
                        z0(p1).cy = z0(p2).cy And _
                        z0(p1).cz = z0(p2).cz Then
                        駒計 += 1
                    End If
                Next

        End Select
        Return 駒計
    End Function

    ''' <summary>
    ''' Row counted from the top. Index 74 gives 74 mod 30 = 14, Int(14 / 5) = 2, so row 3.
    ''' </summary>
    Private Function 段数(ByVal 駒番号 As Integer)  As Object
        Return Int((駒番号 Mod 30) / 5) + 1
    End Function

    ''' <summary>
    ''' Returns 0 when the two cells' colour products are equal and 1 otherwise, so callers test = 0
    ''' for the same piece.
    ''' </summary>
    Private Function 同一駒(ByVal 駒1 As Integer, ByVal 駒2 As Integer) As Integer
        If z0(駒1).cx * z0(駒1).cy * z0(駒1).cz = _
                z0(駒2).cx * z0(駒2).cy * z0(駒2).cz Then
            同一駒 = 0
        Else
            同一駒 = 1
        End If
    End Function
#End Region

#Region "Form1"
    '####   Form1_Load　地図読込
    Private Sub Form1_Load(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs) _
                           Handles MyBase.Load

        ' Keeps the solved colours and face flags in z1 so Button5 can restore them. Positions are
        ' not copied because 回転 never changes them.
        Dim i As Integer
        For i = 0 To 144
            z1(i).cx = z0(i).cx
            z1(i).cy = z0(i).cy
            z1(i).cz = z0(i).cz
            z1(i).vf = z0(i).vf
        Next
    End Sub

    '###   Form1_Paint  初回地図描画
    Private Sub Form1_Paint(ByVal sender As Object, _
                            ByVal e As System.Windows.Forms.PaintEventArgs) _
                            Handles MyBase.Paint
        ' Draws the whole cube from z0, then copies z0 into c0 so the first turn starts from
        ' matching arrays.
        Dim j As Integer, i As Integer
        For j = 0 To 144
            描画(z0(j).xx * l, z0(j).yy * l, z0(j).zz * l, z0(j).cx, z0(j).cy, z0(j).cz, z0(j).vf)
        Next
        For i = 0 To 144
            c0(i).cx = z0(i).cx
            c0(i).cy = z0(i).cy
            c0(i).cz = z0(i).cz
        Next
    End Sub

#End Region

#Region "Button処理"

    '上段三方揃え弐<><><><><><><><><><><><><><><>　★乱す　
    Private Sub Button1_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles Button1.Click
        ' Scrambles with 20 random '+' tokens. Int(15 * Rnd() + 1) is 1..15, picking one of the 15
        ' slice letters. The scramble replaces 文字列0 and is appended to TextBox3.
        Dim k As Integer, st As String

        Randomize()
        stno = 0
        文字列0 = ""
        For k = 0 To 19
            st = Mid("RrxlLTtyuUFzfbB", CInt(Int(15 * Rnd() + 1)), 1)
            回転(st & "+")
        Next
        TextBox3.Text = TextBox3.Text & 文字列0
    End Sub
    ''' <summary>
    ''' Resets to the solved state from z1, copying into both z0 and c0 to keep them equal. It then
    ''' redraws and clears the counter, logs and text boxes.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles Button5.Click
        Dim i As Integer, j As Integer
        For i = 0 To 144
            z0(i).cx = z1(i).cx
            z0(i).cy = z1(i).cy
            z0(i).cz = z1(i).cz
            z0(i).vf = z1(i).vf
            c0(i).cx = z1(i).cx
            c0(i).cy = z1(i).cy
            c0(i).cz = z1(i).cz
        Next

        For j = 0 To 144
            描画(z0(j).xx * l, z0(j).yy * l, z0(j).zz * l, z0(j).cx, z0(j).cy, z0(j).cz, z0(j).vf)
        Next
        stno = 0
        Label1.Text = ""
        文字列0 = ""
        文字列1 = ""
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
    End Sub
    ''' <summary>
    ''' Runs the next solver stage on each click. After stage 7, clicks do nothing until a scramble
    ''' or reset sets stno to 0.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles Button2.Click
        stno = stno + 1
        Select Case stno
            Case 1 : Label1.Text = "1： センター･キューブを揃える    " : 解1()
            Case 2 : Label1.Text = "2： エッジキューブを揃える 1     " : 解2()
            Case 3 : Label1.Text = "3： エッジキューブを揃える 2     " : 解3()
            Case 4 : Label1.Text = "4： 一段目を揃える               " : 解4()
            Case 5 : Label1.Text = "5： 二･三･四段を揃える           " : 解5()
            Case 6 : Label1.Text = "6： 上段に十字を作る成           " : 解6()
            Case 7 : Label1.Text = "7： 完成！                       " : 解7()
        End Select
    End Sub
    ''' <summary>
    ''' Runs all seven stages at once. Each stage writes its running move count to TextBox2.
    ''' </summary>
    Private Sub Button3_Click_1(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles Button3.Click
        解1()
        解2()
        解3()
        解4()
        解5()
        解6()
        解7()
    End Sub

#End Region

#Region "完成プログラム"

    '###############　一段目の完成<><><><><>
    Private Sub 解1()
        '時間計測
        sw.Reset()  '*******SW
        ' Starts timing and a fresh solver log. It then gathers the inner 3×3 colours for 7, 1, 4,
        ' 6 and 5 in turn, with whole-cube turns between them. Colour 2 gets no call.
        sw.Start()   'SW start
        文字列1 = ""
        Call 中心九駒揃(7)  '*****白
        回転(x90)
        Call 中心九駒揃(1)
        回転(z90)
        Call 中心九駒揃(4)  '****赤
        ' Turns the cube about y until the right centre, cell 74, shows 7, fixing the orientation
        ' before colour 6.
        While z0(74).cx <> 7 : 回転(y90) : End While
        回転(x90)
        Call 中心九駒揃(6)  '****黄
        回転(x90)
        Call 中心九駒揃(5)

        TextBox4.Text = 文字列1
        ' Token count is two characters per token; for example, a 240-character log shows 120.
        TextBox2.Text = CStr(VB.Len(文字列1) / 2)
    End Sub
    ''' <summary>
    ''' Gathers colour 色 into the top face's inner 3×3 (cells 31-33, 61-63, 91-93). First, checks on
    ''' centres 70, 74, 82, 12 and 132 pick a whole-cube turn that brings the face whose centre
    ''' shows 色 to the top. Then one loop fills the inner corners 31, 33, 91 and 93, and a second
    ''' fills the inner edges 32, 61, 63 and 92. Each pass lifts matching cells from the front or
    ''' bottom and turns the cube about y.
    ''' </summary>
    Private Sub 中心九駒揃(ByVal 色 As Single)
        With Me
            Dim i As Integer, j As Integer
            If z0(70).cx = 色 Then 回転(z90) ''fb
            If z0(74).cx = 色 Then 回転(zm90) '' 
            If z0(82).cy = 色 Then 回転(x90 & x90) ''fb
            If z0(12).cz = 色 Then 回転(x90) ''fb
            If z0(132).cz = 色 Then 回転(xm90) ''fb

            Do While Not (z0(31).cy = 色 And z0(33).cy = 色 And _
                       z0(93).cy = 色 And z0(91).cy = 色)
                '   色の位置確認
                '   第一段色の位置を探す
                For i = 1 To 4        '最上段４辺エッジ回転の有無を調査
                    ' Turns the top at most four times until inner corner 91 lacks 色, so a lifted
                    ' cell has a free slot to land in.
                    If z0(91).cy <> 色 Then Exit For
                    回転("T+")
                Next
                For j = 1 To 2  '第一段駒配置解
                    ' Front inner corners 6, 8 and 16 are first turned to 18 (F+F+, F+ and F-),
                    ' then 中上Ⅹ lifts them. Bottom cells 51, 53 and 111 are turned to 113 by U
                    ' turns before 底上Ⅹ.
                    If z0(6).cz = 色 Then
                        回転("F+F+" & 中上Ⅹ)
                    End If
                    If z0(8).cz = 色 Then
                        回転("F+" & 中上Ⅹ)
                    End If
                    If z0(16).cz = 色 Then
                        回転("F-" & 中上Ⅹ)
                    End If
                    If z0(18).cz = 色 Then
                        回転(中上Ⅹ)
                    End If
                    If z0(51).cy = 色 Then
                        回転("U+U+" & 底上Ⅹ)
                    End If
                    If z0(53).cy = 色 Then
                        回転("U-" & 底上Ⅹ)
                    End If
                    If z0(111).cy = 色 Then
                        回転("U+" & 底上Ⅹ)
                    End If
                    If z0(113).cy = 色 Then
                        回転(底上Ⅹ)
                    End If
                Next
                回転(y90)
            Loop
            Do While Not (z0(32).cy = 色 And z0(61).cy = 色 And _
                       z0(63).cy = 色 And z0(92).cy = 色)
                For i = 1 To 4        '最上段４辺エッジ回転の有無を調査
                    ' The same top-turning search, keyed on inner edge 63.
                    If z0(63).cy <> 色 Then Exit For
                    回転("T+")
                Next
                For j = 1 To 2  '第二段駒解
                    ' Front inner edges 7, 11 and 17 are turned to 13 before 中上十. Bottom cells 52,
                    ' 81 and 112 are turned to 83 before 底上十.
                    If z0(13).cz = 色 Then
                        回転(中上十)
                    End If
                    If z0(7).cz = 色 Then
                        回転("F+" & 中上十)
                    End If
                    If z0(17).cz = 色 Then
                        回転("F-" & 中上十)
                    End If
                    If z0(11).cz = 色 Then
                        回転("F+F+" & 中上十)
                    End If
                    If z0(83).cy = 色 Then
                        回転(底上十)
                    End If
                    If z0(112).cy = 色 Then
                        回転("U+" & 底上十)
                    End If
                    If z0(52).cy = 色 Then
                        回転("U-" & 底上十)
                    End If
                    If z0(81).cy = 色 Then
                        回転("U+U+" & 底上十)
                    End If
                Next
                回転(y90)
            Loop
        End With
    End Sub


    '################　第二段の完成<><><><><>
    Private Sub 解2()
        ' Pairs the outer cells of every edge in up to 16 passes, stopping once all 12 edges have
        ' matching end cells. In each pass an unpaired edge is moved in if the top-front slot is
        ' already paired. The partners of cells 1 and 3 are then brought in, crossed arrangements
        ' are corrected and 二駒 is applied.
        Dim i As Integer
        For i = 1 To 16
            If 駒数("全体揃E2") = 12 Then Exit For
            If 同一駒(1, 3) = 0 Then
                不揃探索移動2() '1,121.30/121.34/4移動
            End If
            EC配置1()   '1,101/50/110/54/114移動
            駒位置修正1()   '1,3,121,123の色置換
            EC配置2()   '3,101/50/110/54/114移動
            駒位置修正2()   '3,9の色置換
            回転(二駒)
        Next
        TextBox4.Text = 文字列1
        TextBox2.Text = CStr(VB.Len(文字列1) / 2)
    End Sub
    '#####第二段解補助関数

    Private Sub 不揃探索移動2()  '1
        ' Any edge whose two outer cells differ by product gets a fixed setup move for its slot;
        ' the slot at 1 gets none. The loop keeps going over the changed cube, so several setups
        ' can run in one call.
        Dim i, pk1, pk2 As Integer
        For i = 0 To 33 Step 3
            pk1 = adE(i) : pk2 = adE(i + 2)
            If 同一駒(pk1, pk2) = 1 Then
                Select Case pk1
                    Case 30 : 回転("T-")
                    Case 34 : 回転("T+")
                    Case 121 : 回転("T+T+")
                    Case 5 : 回転("F+")
                    Case 9 : 回転("F-")
                    Case 125 : 回転("L-T-")
                    Case 129 : 回転("R-T+")
                    Case 21 : 回転("F+F+")
                    Case 50 : 回転("L+F+")
                    Case 54 : 回転("R+F-")
                    Case 141 : 回転("U+U+F+F+")
                End Select
            End If
        Next
    End Sub
    ''' <summary>
    ''' Tries slots in the listed order for the partner of cell 1 by product and applies the first
    ''' matching slot's move, so at most one move runs.
    ''' </summary>
    Private Sub EC配置1()  '使用済101 1配置必要
        If 同一駒(1, 50) = 0 Or 同一駒(1, 110) = 0 Then
            回転("L-B+")
        ElseIf 同一駒(1, 54) = 0 Or 同一駒(1, 114) = 0 Then
            回転("R-B-")
        ElseIf 同一駒(1, 21) = 0 Or 同一駒(1, 23) = 0 Then
            回転("U+U+B+B+")
        ElseIf 同一駒(1, 141) = 0 Or 同一駒(1, 143) = 0 Then
            回転("B+B+")
        ElseIf 同一駒(1, 30) = 0 Or 同一駒(1, 90) = 0 Then
            回転("L+B+")
        ElseIf 同一駒(1, 34) = 0 Or 同一駒(1, 94) = 0 Then
            回転("R+B-")
        ElseIf 同一駒(1, 5) = 0 Or 同一駒(1, 15) = 0 Then
            回転("L+L+B+")
        ElseIf 同一駒(1, 9) = 0 Or 同一駒(1, 19) = 0 Then
            回転("R+R+B-")
        ElseIf 同一駒(1, 125) = 0 Or 同一駒(1, 135) = 0 Then
            回転("B+")
        ElseIf 同一駒(1, 129) = 0 Or 同一駒(1, 139) = 0 Then
            回転("B-")
        End If
    End Sub
    ''' <summary>
    ''' The same search for the partner of cell 3, using R and U setups.
    ''' </summary>
    Private Sub EC配置2()  '使用済101 1配置必要
        If 同一駒(3, 50) = 0 Or 同一駒(3, 110) = 0 Then
            回転("U-R+")
        ElseIf 同一駒(3, 54) = 0 Or 同一駒(3, 114) = 0 Then
            回転("R+")
        ElseIf 同一駒(3, 21) = 0 Or 同一駒(3, 23) = 0 Then
            回転("U-R+")
        ElseIf 同一駒(3, 141) = 0 Or 同一駒(3, 143) = 0 Then
            回転("U+R+")
        ElseIf 同一駒(3, 30) = 0 Or 同一駒(3, 90) = 0 Then
            回転("L+L+U+U+R+")
        ElseIf 同一駒(3, 34) = 0 Or 同一駒(3, 94) = 0 Then
            回転("R-")
        ElseIf 同一駒(3, 5) = 0 Or 同一駒(3, 15) = 0 Then
            回転("L-U+U+R+")
        ElseIf 同一駒(3, 125) = 0 Or 同一駒(3, 135) = 0 Then
            回転("L+U+U+R+")
        ElseIf 同一駒(3, 129) = 0 Or 同一駒(3, 139) = 0 Then
            回転("R+R+")
        End If
    End Sub
    ''' <summary>
    ''' Compares cells 1 and 3 with 121 and 123 on y and z. A crossed match applies 反転2, a straight
    ''' match applies 反転3, and a match of 1 with 121 alone applies 反転5 then 反転2.
    ''' </summary>
    Private Sub 駒位置修正1()
        If z0(1).cy = z0(123).cz And z0(1).cz = z0(123).cy And z0(3).cy = z0(121).cz And z0(3).cz = z0(121).cy Then
            回転(反転2)
        ElseIf z0(1).cy = z0(121).cy And z0(1).cz = z0(121).cz And z0(3).cy = z0(123).cy And z0(3).cz = z0(123).cz Then
            回転(反転3)
        ElseIf z0(1).cy = z0(121).cy And z0(1).cz = z0(121).cz Then
            回転(反転5 & 反転2)
        End If
    End Sub
    ''' <summary>
    ''' When cell 3's z colour equals cell 9's z and its y equals cell 9's x, 反転1 is applied.
    ''' </summary>
    Private Sub 駒位置修正2()
        If z0(3).cz = z0(9).cz And z0(3).cy = z0(9).cx Then
            回転(反転1)
        End If
    End Sub
    '################　第三段の完成<><><><><>
    Private Sub 解3()
        ' Completes each edge with its middle cell in up to 24 passes, until 全体揃E3 counts all 12.
        ' A paired top-front 1-2 with differing top colours gets 反転4, and 1 paired with 122 and 2
        ' with 121 gets 反転5. Otherwise the partners of 1 and 2 are brought in and 三駒 is applied.
        Dim i As Integer
        For i = 1 To 24
            If 駒数("全体揃E3") = 12 Then Exit For
            If 同一駒(1, 2) = 0 Then
                不揃探索移動3()
            End If
            If 同一駒(1, 2) = 0 And z0(1).cy <> z0(2).cy Then
                回転(反転4)
            ElseIf 同一駒(1, 122) = 0 And 同一駒(2, 121) = 0 Then
                Call 回転(反転5)
            Else
                EC配置3()
                EC配置4()
                回転(三駒)
                ' The same flipped-pair check runs again after 三駒.
                If 同一駒(1, 2) = 0 And z0(1).cy <> z0(2).cy Then
                    Call 回転(反転4)

                End If
            End If

        Next
        TextBox4.Text = 文字列1
        TextBox2.Text = CStr(VB.Len(文字列1) / 2)
    End Sub
    ''' <summary>
    ''' Like 不揃探索移動2, but it tests the first two cells of each edge with 三駒揃, which compares exact
    ''' colours rather than products.
    ''' </summary>
    Private Sub 不揃探索移動3() '1
        Dim i, pk1, pk2 As Integer
        For i = 0 To 33 Step 3
            pk1 = adE(i) : pk2 = adE(i + 1)
            If 三駒揃(pk1, pk2) = 1 Then
                Select Case pk1
                    Case 30 : 回転("T-")
                    Case 34 : 回転("T+")
                    Case 121 : 回転("T+T+")
                    Case 5 : 回転("F+")
                    Case 9 : 回転("F-")
                    Case 125 : 回転("L-T-")
                    Case 129 : 回転("R-T+")
                    Case 21 : 回転("F+F+")
                    Case 50 : 回転("L+F+")
                    Case 54 : 回転("R+F-")
                    Case 141 : 回転("U+U+F+F+")
                End Select
            End If
        Next
    End Sub
    'Ax代替
    Private Sub EC配置3()
        ' Applies the move for the first listed cell that is the same piece as cell 1, checked in
        ' order, so at most one move runs.
        If 同一駒(1, 130) = 0 Then
            回転("B+")
        ElseIf 同一駒(1, 134) = 0 Then
            回転("B-")
        ElseIf 同一駒(1, 142) = 0 Then
            回転("B+B+")
        ElseIf 同一駒(1, 80) = 0 Then
            回転("L-B+")
        ElseIf 同一駒(1, 84) = 0 Then
            回転("R-B-")
        ElseIf 同一駒(1, 22) = 0 Then
            回転("U+U+B+B+")
        ElseIf 同一駒(1, 10) = 0 Then
            回転("L+L+B+")
        ElseIf 同一駒(1, 14) = 0 Then
            回転("R+R+B-")
        ElseIf 同一駒(1, 60) = 0 Then
            回転("L+B+")
        ElseIf 同一駒(1, 64) = 0 Then
            回転("R+B-")
        End If
    End Sub
    ''' <summary>
    ''' The same search for the partner of cell 2, using R and U setups.
    ''' </summary>
    Private Sub EC配置4()
        If 同一駒(2, 54) = 0 Then
            回転("R+")
        ElseIf 同一駒(2, 34) = 0 Then
            回転("R-")
        ElseIf 同一駒(2, 129) = 0 Then
            回転("R+R+")
        ElseIf 同一駒(2, 141) = 0 Then
            回転("U+R+")
        ElseIf 同一駒(2, 21) = 0 Then
            回転("U-R+")
        ElseIf 同一駒(2, 50) = 0 Then
            回転("U+U+R+")
        ElseIf 同一駒(2, 125) = 0 Then
            回転("L+U+U+R+")
        ElseIf 同一駒(2, 5) = 0 Then
            回転("L-U+U+R+")
        ElseIf 同一駒(2, 30) = 0 Then
            回転("L+L+U+U+R+")
        End If
    End Sub
    ''' <summary>
    ''' Returns 0 when the two cells show identical colours on all three axes and 1 otherwise.
    ''' </summary>
    Private Function 三駒揃(ByVal 駒1 As Integer, ByVal 駒2 As Integer) As Integer  
        If z0(駒1).cx = z0(駒2).cx And _
           z0(駒1).cy = z0(駒2).cy And _
            z0(駒1).cz = z0(駒2).cz Then
            三駒揃 = 0
        Else
            三駒揃 = 1
        End If
    End Function

    '################　第四段上段側面の完成<><><><><>
    Private Sub 解4()
        ' Turns the cube so the face holding the 5, 9, 9 piece is on top, then places four
        ' corners. After that it inserts top edges until 上段側面揃 counts 4.
        Dim j As Integer
        Dim i As Integer, pc0 As Integer


        ' i is the found index minus 6, so each list is the inner 3×3 of one face shifted by 6.
        ' 0..12 is the front (cells 6..18), 120..132 the back, 45..107 the bottom, 29..99 the left
        ' and 33..103 the right. Example: a last match at 18 gives 12, so x90 runs. A top-face
        ' match or 999 matches no case.
        i = 駒番号(5, 9, 9) - 6
        Select Case i
            Case 0, 1, 2, 5, 6, 7, 10, 11, 12 : 回転(x90)
            Case 120, 121, 122, 125, 126, 127, 130, 131, 132 : 回転(xm90)
            Case 45, 46, 47, 75, 76, 77, 105, 106, 107 : 回転(x90 & x90)
            Case 29, 34, 39, 59, 64, 69, 89, 94, 99 : 回転(z90)
            Case 33, 38, 43, 63, 68, 73, 93, 98, 103 : 回転(zm90)
        End Select
        'Ａ
        tpc(0) = "561"
        tpc(1) = "512"
        tpc(2) = "527"
        tpc(3) = "576"

        ' For each corner it finds the piece by product, moves it into slot 24, inserts it by the
        ' axis that shows 5 at 24, and turns the top with T+ before the next corner.
        For j = 0 To 3
            pc0 = 駒番号(CInt(Mid(tpc(j), 1, 1)), _
                         CInt(Mid(tpc(j), 2, 1)), _
                         CInt(Mid(tpc(j), 3)))
            ' Bottom corners 144, 20 and 140 reach 24 by U turns; top corners 0, 4, 120 and 124
            ' are first taken down. A corner already at 24 gets no setup.
            If pc0 = 144 Then : 回転("U+")    '右手左回転
            ElseIf pc0 = 20 Then : 回転("U-")    '右手左回転
            ElseIf pc0 = 140 Then : 回転("U+U+")    '右手左回転
            ElseIf pc0 = 0 Then : 回転("L-U-L+")    '右手左回転
            ElseIf pc0 = 4 Then : 回転("R-U-R+")    '右手左回転
            ElseIf pc0 = 120 Then : 回転("L+U+U+L-")    '右手左回転
            ElseIf pc0 = 124 Then : 回転("B+U+B-")    '右手左回転
            End If
            ' Whether colour 5 faces x, y or z at cell 24 picks one of three insert sequences. If
            ' cell 24 shows no 5, nothing is inserted.
            If z0(24).cx = 5 Then
                回転("R-U+R+")
            ElseIf z0(24).cy = 5 Then
                回転("R-U+U+R+U-R-U+R+")
            ElseIf z0(24).cz = 5 Then
                回転("F+U-F-")
            End If
            回転("T+")
        Next
        ' Runs up to four edge insertions, stopping once all four top corner-edge pairs match.
        For j = 1 To 4
            If 駒数("上段側面揃") = 4 Then Exit For
            ' Turns the top until corner 0 and edge cell 1 disagree, so the slot at 1 is the one
            ' 駒移動上段EC fills.
            While Not (z0(0).cz <> z0(1).cz Or z0(0).cy <> z0(1).cy)
                回転("T+")
            End While
            '10は6/94であってはならない
            Call 駒移動上段EC()
        Next

        TextBox4.Text = 文字列1
        TextBox2.Text = CStr(VB.Len(文字列1) / 2)
    End Sub
    '#####　第四段上段側面駒移動
    Private Sub 駒移動上段EC()
        ' Finds the edge piece with colours 5 and corner 0's z colour (product 5·9·cz) and applies
        ' the setup for the edge slot it occupies. Slot 129-139 gets none, and slot 1-3 gets one
        ' only when cell 1 shows 5 on z. One of two final sequences is then chosen by cell 129's x
        ' colour.
        Dim pcs As Integer
        'Ａ図示★
        pcs = 駒番号(5, 9, z0(0).cz)

        Select Case pcs
            Case 21, 22, 23 : 回転("F-t-y-u-F+")
            Case 50, 80, 110 : 回転("U-") : 回転("F-t-y-u-F+")
            Case 54, 84, 114 : 回転("U+") : 回転("F-t-y-u-F+")         'U+
            Case 141, 142, 143 : 回転("U+U+") : 回転("F-t-y-u-F+")    'UU
            Case 5, 10, 15 : 回転("t+y+u+t+y+u+")
            Case 9, 14, 19 : 回転("t-y-u-")
            Case 125, 130, 135 : 回転("t+y+u+")
            Case 129, 134, 139
            Case 1, 2, 3
                If z0(1).cz = 5 Then 回転("F+t-y-u-F-")
            Case 30, 60, 90 : 回転("T-F+t-y-u-F-T+")
            Case 34, 64, 94 : 回転("T+F+t-y-u-F-T-")
            Case 121, 122, 123 : 回転("T+T+F+t-y-u-F-T+T+")
        End Select
        If z0(129).cx = 5 Then
            回転("F-t+y+u+t+y+u+F+")
        Else
            回転("F+t+y+u+F-")
        End If
    End Sub
    ''' <summary>
    ''' Turns the cube over with two x90 turns, then inserts middle-row edges until 中段揃E counts 4.
    ''' Top edges free of colour 4 go first; when none is left, 赤駒to中段 works on a misplaced one.
    ''' </summary>
    Private Sub 解5()
        回転(x90 & x90)
        Do While 駒数("中段揃E") <> 4
            If 駒数("上段非赤E") <> 0 Then
                Call 非赤駒to中段()
            Else
                Call 赤駒to中段()
            End If
        Loop
        TextBox4.Text = 文字列1
        TextBox2.Text = CStr(VB.Len(文字列1) / 2)
    End Sub
    Private Sub 非赤駒to中段()


        ' Turns the top until edge cell 2 has no 4 on top or front.
        Do While Not (z0(2).cy <> 4 And z0(2).cz <> 4)
            回転("T+")
        Loop
        ' Turns the three middle horizontal slices together until cell 2's front colour matches
        ' cell 7 directly below it.
        Do While z0(2).cz <> z0(7).cz
            回転("t+y+u+")
        Loop
        ' If cell 2's top colour matches the right centre, cell 74, the piece goes down-right with
        ' 右下; otherwise it goes down-left with 左下.
        If z0(2).cy = z0(74).cx Then
            回転(右下)
        Else
            回転(左下)
        End If

    End Sub
    Private Sub 赤駒to中段()
        ' Turns the cube about y until the edge at cell 9 is wrong on front or side, then applies
        ' 右下 at that slot.
        While Not (z0(9).cz <> z0(7).cz Or z0(9).cx <> z0(69).cx)
            回転(y90)
        End While
        回転(右下)

    End Sub
    '###############　第5段と第六段の側面駒赤手前の成完成<><><><>
    Private Sub 解6()
        ' Puts colour 4 on top of the four top edges, choosing by how many already show it. None,
        ' two opposite, or two adjacent each get fixed 十字 sequences, with T+ turns lining an
        ' adjacent pair up at 34 and 121. Other counts apply no move.
        Select Case 駒数("上面赤E")
            Case 0
                回転(十字 & "T+" & 十字 & 十字)
            Case 2
                If z0(1).cy = 4 And _
                    z0(121).cy = 4 Then
                    回転("T+" & 十字 & 十字)
                ElseIf z0(30).cy = 4 And _
                       z0(34).cy = 4 Then
                    回転(十字 & 十字)
                Else
                    Do While Not (z0(34).cy = 4 And _
                                z0(121).cy = 4)
                        回転("T+")
                    Loop
                    回転(十字)
                End If
            Case 4

        End Select
        TextBox4.Text = 文字列1
        TextBox2.Text = CStr(VB.Len(文字列1) / 2)
    End Sub
    '###############　第六段上段十字完成<><><><>
    Private Sub 解7()
        ' Orients the top corners. With none showing 4 on top, it turns until corner 0 shows 4 on
        ' x, applies 右手 and loops. With exactly one, it turns that corner to 0 and ends with 右手 or
        ' T- 左手, chosen by corner 124's x colour. With two or more, it applies 右手 and loops. Only
        ' the single-corner case leaves the loop.
        While True
            Select Case 駒数("上面赤C")
                Case 0
                    Call 色合せ("000X=4", "T+")
                    回転(右手)
                Case 1
                    色合せ("000Y=4", "T+")
                    If z0(124).cx = 4 Then
                        回転(右手)
                        Exit While
                    Else
                        回転("T-" & 左手)
                        Exit While
                    End If
                Case Else
                    回転(右手)
            End Select
        End While
        ' Permutes the top corners by how many adjacent pairs agree on their shared side. A count
        ' of 1 turns the top until pair 4-124 agrees, then applies 上隅1 T- 上隅0; a count of 0
        ' applies 上隅0 T+T+ 上隅1. A count of 2 or 3 leaves the method here, so the steps and timing
        ' output below do not run.
        If 駒数("上段側面揃C") <> 4 Then
            Select Case 駒数("上段側面揃C")
                Case 1
                    Do While z0(4).cx <> z0(124).cx
                        回転("T+")
                    Loop
                    回転(上隅1 & "T-" & 上隅0)
                Case 0 : 回転(上隅0 & "T+T+" & 上隅1)
                Case Else : Exit Sub
            End Select
        End If
        ' Cycles the top edges until every corner matches its neighbouring edge cell. With none
        ' matching, a fixed 右手/左手 sequence runs. With one matching, the top is turned until 120
        ' and 121 agree on z, and cell 34 against corner 4 picks the direction.
        Do While 駒数("上段側面揃") <> 4
            Select Case 駒数("上段側面揃")
                Case 0
                    回転(右手 & "T+" & 左手 & "T-")
                Case 1
                    色合せ("120Z=121Z", "T+")
                    If z0(34).cx = z0(4).cz Then
                        回転(右手 & "T+" & 左手 & "T-")
                    Else
                        回転(左手 & "T-" & 右手 & "T+")
                    End If
            End Select
        Loop
        色合せ("000Z=1", "T+")
        色合せ("005Z=1", "t+")
        色合せ("010Z=1", "y+")
        色合せ("015Z=1", "u+")
        色合せ("020Z=1", "U+")
        ' Before this, each of the five horizontal slices has been turned until its cell at 0, 5,
        ' 10, 15 or 20 shows 1 on z.
        sw.Stop()

        ' Elapsed time in seconds with two decimals; 1234 ms gives 1.234, shown as "1.23".
        TextBox1.Text = Format(sw.ElapsedMilliseconds / 1000, "#0.00")
        TextBox2.Text = CStr(VB.Len(文字列1) / 2)
        TextBox4.Text = 文字列1

    End Sub
#End Region

#Region "回転式Buton"

    ''' <summary>
    ''' Single-move buttons: whole-cube turns about x, y and z, each face both ways, three inner
    ''' slices together, and a fixed sequence. Each goes through 回転, so it is drawn and logged in
    ''' 文字列0 and 文字列1 like solver moves.
    ''' </summary>
    Private Sub Button21_Click( _
          ByVal sender As System.Object, ByVal e As System.EventArgs) _
          Handles Button21.Click
        回転(x90)
    End Sub
    Private Sub Button18_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                               Handles Button18.Click
        回転(y90)
    End Sub
    Private Sub Button11_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                               Handles Button11.Click
        回転(z90)
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles Button8.Click
        回転(xm90)
    End Sub
    Private Sub Button24_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles Button24.Click
        回転(ym90)
    End Sub
    Private Sub Button35_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles Button35.Click
        回転(zm90)
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles Button6.Click
        回転("R+")
    End Sub
    Private Sub Button19_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles Button19.Click
        回転("L+")
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles Button4.Click
        回転("T+")
    End Sub
    Private Sub Button23_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles Button23.Click
        回転("U+")
    End Sub
    Private Sub Button41_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles Button41.Click
        回転("F+")
    End Sub
    Private Sub Button14_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles Button14.Click
        回転("B+")
    End Sub
    Private Sub Button38_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles Button38.Click
        回転("R-")
    End Sub
    Private Sub Button40_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles Button40.Click
        回転("L-")
    End Sub
    Private Sub Button37_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles Button37.Click
        回転("T-")
    End Sub
    Private Sub Button34_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles Button34.Click
        回転("U-")
    End Sub
    Private Sub Button15_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles Button15.Click
        回転("F-")
    End Sub
    Private Sub Button17_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles Button17.Click
        回転("B-")
    End Sub
    ''' <summary>
    ''' Turns the three inner x slices together, leaving the L and R faces in place.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles Button10.Click
        回転("l+x+r+")
    End Sub
    Private Sub Button12_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles Button12.Click
        回転("t+y+u+")
    End Sub
    Private Sub Button16_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles Button16.Click
        回転("b+z+f+")
    End Sub
    Private Sub Button39_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles Button39.Click
        回転("l-x-r-")
    End Sub
    Private Sub Button36_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles Button36.Click
        回転("t-y-u-")
    End Sub
    Private Sub Button13_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles Button13.Click
        回転("b-z-f-")
    End Sub
    ''' <summary>
    ''' Applies a fixed 20-token sequence and shows the whole 文字列0 log, including earlier moves, in
    ''' TextBox3.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles Button7.Click
        回転("R+t+F-l+U+b+x-T+r+f-L+y+B-u+z+R-T-F+l-U-")
        TextBox3.Text = 文字列0
    End Sub
#End Region

End Class
