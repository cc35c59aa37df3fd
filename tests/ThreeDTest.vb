''' <summary>
''' Tests for the 3D shape input form, which reach its non-public methods and fields through
''' reflection instead of its user interface. Each test opens the form on a fresh global model,
''' fills the arbitrary-block grid and text boxes as a user would, then copies the screens into the
''' model with GetModelData before calling ErrorCheck or ConvertBlock, which read that model.
''' CloseDialogs records and closes any modal message boxes so the checks can run unattended. The
''' last test checks the projection helpers used to size the rotation-centre marker.
''' </summary>
<TestFixture>
Public Class ThreeDTest
    Private Const NP As System.Reflection.BindingFlags = System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance

    ''' <summary>
    ''' Looks up a non-public instance method by name and invokes it; the name must match exactly or
    ''' the lookup returns Nothing and the call fails.
    ''' </summary>
    Private Shared Function Run(f As frm3D形状入力, name As String, ParamArray args As Object()) As Object
        Return GetType(frm3D形状入力).GetMethod(name, NP).Invoke(f, args)
    End Function

    Private Shared Function Fld(f As frm3D形状入力, name As String) As Object
        Return GetType(frm3D形状入力).GetField(name, NP).GetValue(f)
    End Function

    ' 新しいモデルで画面を開いた状態（Loadのうち描画を除く部分）
    Private Shared Function OpenForm() As frm3D形状入力
        ' Replaces the shared global model, so state from an earlier test never reaches the next
        ' one.
        ModelGlobalVariables.modelData = New 三次元形状()
        Dim f As New frm3D形状入力()
        Run(f, "SetModelData", ModelGlobalVariables.modelData)
        Return f
    End Function

    ' 任意ブロックタブ: 追加ボタンで加え、構成点(X,Y…)・単位体積重量・配置・延長を入力する
    Private Shared Sub AddBlock(f As frm3D形状入力, pts As Double(), x As Double, z As Double, len As Double)
        ' The add button must run first so that a new block exists before its grid and boxes are
        ' filled.
        Run(f, "AddBlockButton_Click", f.Button6_1, EventArgs.Empty)
        ' pts holds flattened X,Y pairs, so {0,0,2,0} gives two points; a trailing odd element is
        ' ignored by the integer division.
        For i As Integer = 0 To pts.Length \ 2 - 1
            f.GardeNia_GRIDXY.Rows(i).Cells(0).Value = pts(2 * i).ToString("0.000")
            f.GardeNia_GRIDXY.Rows(i).Cells(1).Value = pts(2 * i + 1).ToString("0.000")
        Next
        f.GardeNia_GRIDXY.AEC_RowCount = pts.Length \ 2
        ' These three fixed values reappear as the converted block's TJ array, {20, 18, 10}.
        f.TextBox6_1.Text = "20.000" : f.TextBox6_2.Text = "18.000" : f.TextBox6_3.Text = "10.000"
        f.TextBox6_4.Text = x.ToString("0.000") : f.TextBox6_5.Text = "0.000" : f.TextBox6_6.Text = z.ToString("0.000")
        f.TextBox6_7.Text = len.ToString("0.000")
    End Sub

    ' 表示されたメッセージボックスを閉じ、「見出し:ボタン数」を記録する
    Private Shared Function CloseDialogs(action As Func(Of Object), shown As List(Of String)) As Object
        ' A Windows Forms timer ticks only while a message loop runs, which a modal message box
        ' supplies, so it can close dialogs that would otherwise block the action.
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                For Each fm As Form In Application.OpenForms
                                    ' One modal form is closed per tick; nested dialogs are
                                    ' handled on later ticks.
                                    If fm.Modal Then
                                        shown.Add(fm.Text & ":" & fm.Controls.OfType(Of Button)().Count())
                                        fm.Close()
                                        Exit For
                                    End If
                                Next
                            End Sub
        tm.Start()
        Try
            Return action()
        Finally
            ' Stopped in Finally so a failing action leaves no timer closing later tests' forms.
            tm.Stop() : tm.Dispose()
        End Try
    End Function

    <Test>
    Public Sub OkConvertsEnteredBlocksTo2DBlocks()
        Dim f = OpenForm()
        AddBlock(f, {0, 0, 2, 0, 2, 1, 0, 1}, 0, 0, 2)               '左回りで入力
        AddBlock(f, {0, 0, 0, 3, 1, 3, 1, 1, 3, 1, 3, 0}, 3, 1, 4)    'L形、右回り
        Dim data = ModelGlobalVariables.modelData
        Run(f, "GetModelData", data)
        Dim shown As New List(Of String)
        ' ErrorCheck must accept both blocks without raising any dialog.
        Assert.IsTrue(CloseDialogs(Function() Run(f, "ErrorCheck", data), shown))
        Assert.AreEqual(0, shown.Count)
        Run(f, "ConvertBlock", data)

        Assert.AreEqual(2, Fld(f, "DummyBlkNum"))
        Dim blk As HensuC.Block_Para() = Fld(f, "DummyBlk")
        With blk(0)
            Assert.AreEqual("新規ブロック1", .Name)
            Assert.AreEqual(4, .NP)
            '左回りの点列は先頭を残して右回りに並べ替えられる
            Assert.AreEqual(New PointF(0, 1), .P(1))
            Assert.AreEqual(New PointF(2, 0), .P(3))
            Assert.AreEqual(2.0, .Encho重量, 0.000001)
            Assert.AreEqual(5.0, .EnchoM換算, 0.000001)     '延長方向の全長 0～max(2, 1+4)
            ' BX and BY equal the mean of the vertex coordinates: (0+2+2+0)/4 = 1 and (0+0+1+1)/4
            ' = 0.5.
            Assert.AreEqual(1.0, .BX, 0.000001)
            Assert.AreEqual(0.5, .BY, 0.000001)
            Assert.AreEqual(1, .UseFlg)
        End With
        With blk(1)
            Assert.AreEqual(6, .NP)
            Assert.AreEqual(New PointF(0, 3), .P(1))
            ' GX takes the placement X entered for the block.
            Assert.AreEqual(3.0, .GX, 0.000001)
            Assert.AreEqual(4.0, .Encho重量, 0.000001)
            Assert.AreEqual(5.0, .EnchoM換算, 0.000001)
            ' The vertex mean again, not the area centroid: (0+0+1+1+3+3)/6.
            Assert.AreEqual(8.0 / 6.0, .BX, 0.000001)
            Assert.AreEqual({20.0, 18.0, 10.0}, .TJ)
            Assert.AreEqual(3, .Type)
        End With
        ' Slots beyond the entered blocks stay unused.
        Assert.AreEqual(0, blk(2).UseFlg)
        f.Dispose()
    End Sub

    <Test>
    Public Sub ErrorCheckRefusesMoreThan20BlocksCountingTheFourGateBlocks()
        Dim f = OpenForm()
        ' Seventeen triangles, each placed 2 apart, stay under the limit on their own.
        For i As Integer = 0 To 16
            AddBlock(f, {0, 0, 1, 0, 1, 1}, 2 * i, 0, 1)
        Next
        Dim data = ModelGlobalVariables.modelData
        Run(f, "GetModelData", data)
        Dim shown As New List(Of String)
        Assert.IsTrue(CloseDialogs(Function() Run(f, "ErrorCheck", data), shown))
        Assert.AreEqual(0, shown.Count)

        '陸閘用形状入力の利用: 戸当り右/左・底版開口部/格納部の4ブロックが加わり21個（任意ブロックタブのまま）
        f.TabControl1.SelectedIndex = 4
        f.CheckBox1_1.Checked = True
        Run(f, "GetModelData", data)
        Assert.AreEqual(1, data.形状入力方法)
        ' 17 entered plus 4 gate blocks makes 21, so ErrorCheck fails and shows one message box
        ' with a single button.
        Assert.IsFalse(CloseDialogs(Function() Run(f, "ErrorCheck", data), shown))
        Assert.AreEqual({"入力エラー:1"}, shown.ToArray())
        f.Dispose()
    End Sub

    ' OpenTK の行列を GL.GetDouble が返す並び（列優先）の配列にする
    Private Shared Function GLArray(m As OpenTK.Matrix4d) As Double()
        ' OpenTK stores row vectors, so reading its rows in order gives the same sequence that
        ' OpenGL stores column-major.
        Return {m.M11, m.M12, m.M13, m.M14, m.M21, m.M22, m.M23, m.M24, m.M31, m.M32, m.M33, m.M34, m.M41, m.M42, m.M43, m.M44}
    End Function

    <Test>
    Public Sub RotationCentreOnTheGroundUnprojectsToItselfAndGivesTheMarkerItsSize()
        ' 回転中心マーカー（透視投影）: 中心を画面へ射影し、同じ深さで中心と 8 画素右を逆射影した距離が半径
        Dim f = OpenForm()
        ' The camera looks at (1,2,0), so that point lies on the view axis and projects to the
        ' viewport centre.
        Dim mv = GLArray(OpenTK.Matrix4d.LookAt(New OpenTK.Vector3d(20, -30, 10), New OpenTK.Vector3d(1, 2, 0), OpenTK.Vector3d.UnitZ))
        Dim pr = GLArray(OpenTK.Matrix4d.CreatePerspectiveFieldOfView(30 * Math.PI / 180, 1.5, 1, 100))
        ' 600/400 matches the aspect ratio 1.5 given to the projection.
        Dim vp = {0, 0, 600, 400}
        Dim win(2) As Double
        ' A return value of 1 means success; win receives window X, Y and depth.
        Assert.AreEqual(1, Run(f, "OpenTK_GluProject", 1.0, 2.0, 0.0, mv, pr, vp, win))      '地面 z=0 上の点
        ' The last three elements are ByRef outputs, which Invoke writes back into the same array.
        Dim p0 As Object() = {win(0), win(1), win(2), mv, pr, vp, 0.0, 0.0, 0.0}
        Dim p1 As Object() = {win(0) + 8, win(1), win(2), mv, pr, vp, 0.0, 0.0, 0.0}
        Assert.AreEqual(1, Run(f, "OpenTK_GluUnProject", p0))
        Assert.AreEqual(1, Run(f, "OpenTK_GluUnProject", p1))
        Assert.AreEqual({1.0, 2.0, 0.0}, {p0(6), p0(7), p0(8)}.Select(Function(v) Math.Round(CDbl(v), 6)).ToArray())
        ' The world distance covered by 8 pixels at the centre's depth, which the marker uses as
        ' its radius.
        Dim rate = New OpenTK.Vector3d(p1(6) - p0(6), p1(7) - p0(7), p1(8) - p0(8)).Length
        Assert.Greater(rate, 0.1)
        f.Dispose()
    End Sub
End Class
