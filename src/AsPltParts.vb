' Holds a parts model of blocks, layers and triangulated items, and resolves item colors,
' renumbers layers, computes volumes and centroids, detects interference between items of
' different layers, and picks items or vertices with a line segment. Each item stores triangles as
' a flat point list face_p (three points per triangle) and edges as point pairs face_l. CalVolume,
' both interference checks and both pick routines index layer data with LayerNo - 1, so an item's
' LayerNo must be a 1-based position in Layer. CheckInterferenceBVH builds a bounding-volume
' hierarchy per item and uses triangle-triangle tests plus ray-parity containment, while
' CheckInterference uses direct edge-face crossings and point-in-solid sampling. Both return each
' layer pair once, as zero-based indices with the smaller one first.
Imports OpenTK

Public Class AsPltParts

    Public DataVersion As Integer

    '●Length Unit Switch (0:[mm],1:[cm],2:[m]) (from Version 1.09)
    Public LengthUnitSw As Integer = 0

    '●Length Unit (from Version 1.09) [mm]/[cm]/[m] = 1,10,1000
    Public LengthUnit As Double = 1.0

    '●Parts block information
    Public Block As List(Of CBlock)

    '●Parts layer information
    Public Layer As List(Of CLayer)

    '●Parts item information
    Public Item As List(Of ElementInfo) = New List(Of ElementInfo)

    '●クリックされたアイテム(複数)
    Public PickedItem As List(Of CPickedItem)

    '積載率計算
    Public LayerVolume As List(Of Double)
    ''' <summary>
    ''' LayerVolume and LayerGravity are indexed by layer position (LayerNo - 1) and refilled by
    ''' each CalVolume call; LayerGravity holds each layer's volume-weighted centroid.
    ''' </summary>
    Public LayerGravity As List(Of Vector3d)

    ''' <summary>
    ''' Creates every list so no member is Nothing before data is loaded; Item is already created by
    ''' its field initializer.
    ''' </summary>
    Public Sub New()

        Item.Clear()
        Block = New List(Of CBlock)
        Block.Clear()

        Layer = New List(Of CLayer)
        Layer.Clear()

        PickedItem = New List(Of CPickedItem)
        PickedItem.Clear()

        LayerVolume = New List(Of Double)
        LayerVolume.Clear()
        LayerGravity = New List(Of Vector3d)
        LayerGravity.Clear()

    End Sub

    ''' <summary>
    ''' Items whose cR is -1 take the color of the first layer whose No equals their LayerNo, or
    ''' opaque gray 192,192,192 when no layer matches. Every item, including those with explicit
    ''' colors, then gets float RGB channels, e.g. 192 / 255 ≈ 0.753; cA is copied but not rescaled.
    ''' </summary>
    Public Sub SetLayerColor()

        Dim i As Integer
        For i = 0 To Item.Count - 1
            If Item(i).cR = -1 Then                     'item色定義がColor[-1]の時
                Dim iLayer As Integer = -1
                Dim j As Integer
                For j = 0 To Layer.Count - 1            'レイヤー色を設定する
                    If Item(i).LayerNo = Layer(j).No Then
                        iLayer = j
                        Exit For
                    End If
                Next

                If iLayer < 0 Then
                    Item(i).cR = 192                    'default
                    Item(i).cG = 192
                    Item(i).cB = 192
                    Item(i).cA = 1.0#
                Else
                    Item(i).cR = Layer(iLayer).cR
                    Item(i).cG = Layer(iLayer).cG
                    Item(i).cB = Layer(iLayer).cB
                    Item(i).cA = Layer(iLayer).cA
                End If
            End If

            Item(i).cRf = Item(i).cR / 255.0F
            Item(i).cGf = Item(i).cG / 255.0F
            Item(i).cBf = Item(i).cB / 255.0F

        Next
    End Sub

    ''' <summary>
    ''' Gives the layers that at least one item references consecutive numbers from 1 in list order
    ''' and removes the rest. Example: layers No 1,2,3 with items only in 1 and 3 give NewNo =
    ''' {1,-1,2}, items in layer 3 move to 2, and two layers remain.
    ''' </summary>
    Public Sub RemoveEmptyLayer()

        Dim NewNo(Layer.Count - 1) As Integer
        Dim si As Integer = 1

        Dim i, j As Integer
        For i = 0 To Layer.Count - 1
            NewNo(i) = -1

            For j = 0 To Item.Count - 1
                If Item(j).LayerNo = Layer(i).No Then
                    NewNo(i) = si
                    si += 1
                    Exit For
                End If
            Next

        Next

        ' Items are matched to layer index LayerNo - 1, so this relies on each layer's No being
        ' its 1-based position on entry. NewNo(i) never exceeds i + 1, so a remapped item points
        ' at index i or lower and later iterations never remap it again.
        For i = 0 To Layer.Count - 1
            If NewNo(i) = -1 Then
                Layer(i).No = -1
            Else
                For j = 0 To Item.Count - 1
                    If i = Item(j).LayerNo - 1 Then
                        Item(j).LayerNo = NewNo(Item(j).LayerNo - 1)
                    End If
                Next
                Layer(i).No = NewNo(i)
            End If

        Next

        ' Removal waits until every item has been remapped, because the remapping above uses the
        ' original positions.
        Layer.RemoveAll(Function(ByVal d As CLayer) d.No = -1)

    End Sub

    ''' <summary>
    ''' Asks each item to build its own faces; CalVolume and the interference and pick routines read
    ''' the resulting face_p and face_l lists.
    ''' </summary>
    Public Sub MakeFace()
        Dim i As Integer
        For i = 0 To Item.Count - 1
            Item(i).MakeFace()
        Next
    End Sub

    ''' <summary>
    ''' For each item, sums the volumes that CalTool3D.cal_tetrahedron returns for each face
    ''' triangle with the origin as fourth vertex, and weights each tetrahedron centroid by that
    ''' volume to get the item centroid g. Totals are then added per layer and divided by the layer
    ''' volume.
    ''' </summary>
    Public Sub CalVolume()

        LayerVolume.Clear()
        Dim EleInLayer As New List(Of Double)
        EleInLayer.Clear()
        LayerGravity.Clear()

        ' Sizes the per-layer lists to Layer.Count so LayerNo - 1 can index them; a LayerNo
        ' outside 1..Layer.Count throws below.
        Dim i As Integer
        For i = 0 To Layer.Count - 1
            LayerVolume.Add(0.0#)
            EleInLayer.Add(0.0#)
            LayerGravity.Add(New Vector3d(0.0#, 0.0#, 0.0#))
        Next

        For i = 0 To Item.Count - 1

            Dim TempG As Vector3d = New Vector3d
            Dim TempVol As Double = 0.0#

            Item(i).vol = 0.0#
            Item(i).g = New Vector3d(0.0#, 0.0#, 0.0#)
            Dim j As Double
            ' j is a Double, so the bound Count / 3 - 1 may be fractional; e.g. 36 points run j =
            ' 0..11, twelve triangles, and j * 3 is converted to an Integer index.
            For j = 0 To Item(i).face_p.Count / 3.0# - 1.0#
                TempVol = CalTool3D.cal_tetrahedron(Item(i).face_p(j * 3.0# + 0.0#),
                                                    Item(i).face_p(j * 3.0# + 1.0#),
                                                    Item(i).face_p(j * 3.0# + 2.0#),
                                                    New Vector3d(0.0#, 0.0#, 0.0#))
                Item(i).vol += TempVol

                TempG = CalTool3D.cal_tetrahedron_G(Item(i).face_p(j * 3.0# + 0.0#),
                                                    Item(i).face_p(j * 3.0# + 1.0#),
                                                    Item(i).face_p(j * 3.0# + 2.0#),
                                                    New Vector3d(0.0#, 0.0#, 0.0#))
                ' Weighting by volume makes the later division by total volume give a
                ' volume-weighted mean of the tetrahedron centroids.
                TempG *= TempVol
                Item(i).g += TempG
            Next
            ' An item without faces has vol 0 here, and 0 / 0 makes its g NaN.
            Item(i).g /= Item(i).vol

            LayerVolume(Item(i).LayerNo - 1) += Item(i).vol
            EleInLayer(Item(i).LayerNo - 1) += 1.0#
            LayerGravity(Item(i).LayerNo - 1) += Item(i).g * Item(i).vol
        Next

        For i = 0 To Layer.Count - 1
            LayerGravity(i) /= LayerVolume(i)
        Next

    End Sub

    ''' <summary>
    ''' Tests each pair of items from different layers and records the layer pair once; after a pair
    ''' of layers is found, later item pairs from the same two layers are skipped without testing.
    ''' Example: items in layers 3 and 1 give key (0, 2).
    ''' </summary>
    Public Function CheckInterferenceBVH() As List(Of Tuple(Of Integer, Integer))
        Dim res As New List(Of Tuple(Of Integer, Integer))
        Dim seen As New HashSet(Of Tuple(Of Integer, Integer))
        Dim trA(Item.Count - 1) As BvhTree

        For i As Integer = 0 To Item.Count - 1
            For j As Integer = i + 1 To Item.Count - 1
                If Item(i).LayerNo = Item(j).LayerNo Then Continue For

                Dim t0 As Integer = Math.Min(Item(i).LayerNo, Item(j).LayerNo) - 1
                Dim t1 As Integer = Math.Max(Item(i).LayerNo, Item(j).LayerNo) - 1

                Dim key = Tuple.Create(t0, t1)
                If seen.Contains(key) Then Continue For

                ' Trees are built only when first needed and reused for later pairs through trA,
                ' so an item whose pairs are all skipped never gets one.
                If trA(i) Is Nothing Then trA(i) = BuildBvh(Item(i).face_p)
                If trA(j) Is Nothing Then trA(j) = BuildBvh(Item(j).face_p)

                If IsInterferedBVH(trA(i), trA(j), Item(i).LayerNo, Item(j).LayerNo) Then
                    seen.Add(key)
                    res.Add(key)
                End If
            Next
        Next

        Return res
    End Function

    ''' <summary>
    ''' The root-box test rejects distant items cheaply. Surface crossings are checked first, then
    ''' containment in both directions, so one solid lying wholly inside another without crossing
    ''' surfaces is still reported.
    ''' </summary>
    Private Function IsInterferedBVH(ta As BvhTree, tb As BvhTree, layerA As Integer, layerB As Integer) As Boolean
        If ta.Root Is Nothing OrElse tb.Root Is Nothing Then Return False
        If Not AabbOverlap(ta.Root, tb.Root) Then Return False

        If BvhTreesIntersect(ta, ta.Root, tb, tb.Root) Then Return True
        If IsTreeInsideTree(ta, tb) Then Return True
        If IsTreeInsideTree(tb, ta) Then Return True

        Return False
    End Function

    ''' <summary>
    ''' The tree keeps a reference to the item's point list and a permutation Tri of triangle
    ''' numbers that BuildBvhNode sorts in place, so each node owns the contiguous slice
    ''' First..First+Count-1. With no triangles, Tri is empty and Root stays Nothing, which
    ''' IsInterferedBVH treats as no interference.
    ''' </summary>
    Private Function BuildBvh(p As List(Of Vector3d)) As BvhTree
        Dim t As New BvhTree
        t.P = p
        Dim n As Integer = p.Count \ 3
        ReDim t.Tri(n - 1)
        If n <= 0 Then Return t

        Dim cen(n - 1) As Vector3d
        For i As Integer = 0 To n - 1
            t.Tri(i) = i
            cen(i) = (p(i * 3) + p(i * 3 + 1) + p(i * 3 + 2)) / 3.0
        Next

        t.Root = BuildBvhNode(t, cen, 0, n)
        Return t
    End Function

    ''' <summary>
    ''' Maps axis 0 to X, 1 to Y and any other value to Z.
    ''' </summary>
    Private Function AxisValue(v As Vector3d, axis As Integer) As Double
        If axis = 0 Then Return v.X
        If axis = 1 Then Return v.Y
        Return v.Z
    End Function

    ''' <summary>
    ''' The node box covers every vertex of its triangles, padded by ContactTol on each side, so
    ''' boxes within tolerance of each other still count as overlapping. Internal nodes split at the
    ''' middle of their slice after sorting along the axis of largest centroid spread; e.g. 9
    ''' triangles split into 4 and 5.
    ''' </summary>
    Private Function BuildBvhNode(tree As BvhTree, cen() As Vector3d, first As Integer, count As Integer) As BvhNode
        Dim nd As New BvhNode
        nd.First = first
        nd.Count = count

        Dim bMinAll As New Vector3d(Double.MaxValue, Double.MaxValue, Double.MaxValue)
        Dim bMaxAll As New Vector3d(Double.MinValue, Double.MinValue, Double.MinValue)
        Dim cMin As New Vector3d(Double.MaxValue, Double.MaxValue, Double.MaxValue)
        Dim cMax As New Vector3d(Double.MinValue, Double.MinValue, Double.MinValue)

        For i As Integer = first To first + count - 1
            Dim k As Integer = tree.Tri(i)

            For j As Integer = 0 To 2
                Dim p As Vector3d = tree.P(k * 3 + j)
                bMinAll = New Vector3d(Math.Min(bMinAll.X, p.X), Math.Min(bMinAll.Y, p.Y), Math.Min(bMinAll.Z, p.Z))
                bMaxAll = New Vector3d(Math.Max(bMaxAll.X, p.X), Math.Max(bMaxAll.Y, p.Y), Math.Max(bMaxAll.Z, p.Z))
            Next

            Dim c As Vector3d = cen(k)
            cMin = New Vector3d(Math.Min(cMin.X, c.X), Math.Min(cMin.Y, c.Y), Math.Min(cMin.Z, c.Z))
            cMax = New Vector3d(Math.Max(cMax.X, c.X), Math.Max(cMax.Y, c.Y), Math.Max(cMax.Z, c.Z))
        Next

        nd.BMin = bMinAll - New Vector3d(ContactTol, ContactTol, ContactTol)
        nd.BMax = bMaxAll + New Vector3d(ContactTol, ContactTol, ContactTol)

        If count <= BvhLeafSize Then Return nd

        Dim ext As Vector3d = cMax - cMin
        Dim axis As Integer = 0
        ' X wins ties with both other axes; Y wins a tie with Z only when it exceeds X. Example:
        ' extents (2,3,3) choose Y, (3,3,1) choose X.
        If ext.Y > ext.X AndAlso ext.Y >= ext.Z Then
            axis = 1
        ElseIf ext.Z > ext.X AndAlso ext.Z > ext.Y Then
            axis = 2
        End If

        ' The chosen axis has the largest spread, so zero here means all centroids coincide; such
        ' a node stays a leaf and may hold more than BvhLeafSize triangles.
        If AxisValue(ext, axis) <= 0.0 Then Return nd

        ' The comparer orders triangle numbers by their centroid on the chosen axis; cen is
        ' indexed by original triangle number, not by slice position.
        Dim cmp As IComparer(Of Integer) =
            Comparer(Of Integer).Create(Function(x As Integer, y As Integer) AxisValue(cen(x), axis).CompareTo(AxisValue(cen(y), axis)))

        ' Only this node's slice of Tri is sorted, leaving other slices untouched.
        Array.Sort(tree.Tri, first, count, cmp)

        Dim l As Integer = count \ 2
        nd.Left = BuildBvhNode(tree, cen, first, l)
        nd.Right = BuildBvhNode(tree, cen, first + l, count - l)

        Return nd
    End Function

    ''' <summary>
    ''' Boxes are disjoint only when separated on some axis; touching faces count as overlap.
    ''' </summary>
    Private Function AabbOverlap(a As BvhNode, b As BvhNode) As Boolean
        If a.BMax.X < b.BMin.X OrElse a.BMin.X > b.BMax.X Then Return False
        If a.BMax.Y < b.BMin.Y OrElse a.BMin.Y > b.BMax.Y Then Return False
        If a.BMax.Z < b.BMin.Z OrElse a.BMin.Z > b.BMax.Z Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Descends both trees in parallel, pruning pairs whose boxes don't overlap, and at two leaves
    ''' tests every triangle pair. Otherwise it splits na when na is internal and either nb is a
    ''' leaf or na's box diagonal is at least as long as nb's, else it splits nb; when na is a leaf
    ''' here, nb must be internal.
    ''' </summary>
    Private Function BvhTreesIntersect(ta As BvhTree, na As BvhNode, tb As BvhTree, nb As BvhNode) As Boolean
        If Not AabbOverlap(na, nb) Then Return False

        If na.IsLeaf AndAlso nb.IsLeaf Then
            For i As Integer = na.First To na.First + na.Count - 1
                Dim ia As Integer = ta.Tri(i)
                For j As Integer = nb.First To nb.First + nb.Count - 1
                    Dim ib As Integer = tb.Tri(j)
                    If TriTriIntersect(ta.P(ia * 3), ta.P(ia * 3 + 1), ta.P(ia * 3 + 2),
                                       tb.P(ib * 3), tb.P(ib * 3 + 1), tb.P(ib * 3 + 2)) Then
                        Return True
                    End If
                Next
            Next
            Return False
        End If

        If na.IsLeaf = False AndAlso (nb.IsLeaf OrElse (na.BMax - na.BMin).LengthSquared >= (nb.BMax - nb.BMin).LengthSquared) Then
            Return BvhTreesIntersect(ta, na.Left, tb, nb) OrElse
                   BvhTreesIntersect(ta, na.Right, tb, nb)
        End If

        Return BvhTreesIntersect(ta, na, tb, nb.Left) OrElse
               BvhTreesIntersect(ta, na, tb, nb.Right)
    End Function

    ''' <summary>
    ''' Counts only real penetration: zero-area triangles, triangles that merely touch or lie
    ''' coplanar, and overlaps within ContactTol all return False. Each triangle must have vertices
    ''' strictly on both sides of the other's plane, and the segments where each crosses the other's
    ''' plane, projected onto the planes' intersection line, must overlap.
    ''' </summary>
    Private Function TriTriIntersect(a0 As Vector3d, a1 As Vector3d, a2 As Vector3d,
                                     b0 As Vector3d, b1 As Vector3d, b2 As Vector3d) As Boolean
        Dim na = Vector3d.Cross(a1 - a0, a2 - a0)
        Dim nb = Vector3d.Cross(b1 - b0, b2 - b0)
        If na.Length <= 0 OrElse nb.Length <= 0 Then Return False

        na = Vector3d.Normalize(na)
        nb = Vector3d.Normalize(nb)

        Dim va() As Vector3d = {a0, a1, a2}
        Dim vb() As Vector3d = {b0, b1, b2}

        Dim da() As Double = {Vector3d.Dot(a0 - b0, nb),
                              Vector3d.Dot(a1 - b0, nb),
                              Vector3d.Dot(a2 - b0, nb)}
        If Not HasStrictBothSides(da) Then Return False

        Dim db() As Double = {Vector3d.Dot(b0 - a0, na),
                              Vector3d.Dot(b1 - a0, na),
                              Vector3d.Dot(b2 - a0, na)}
        If Not HasStrictBothSides(db) Then Return False

        Dim axis = Vector3d.Cross(na, nb)
        ' Nearly parallel planes give no usable intersection line.
        If axis.Length <= 0.000000001 Then Return False
        axis = Vector3d.Normalize(axis)

        Dim am0 As Double, am1 As Double, bm0 As Double, bm1 As Double
        If Not TriInterval(va, da, axis, am0, am1) Then Return False
        If Not TriInterval(vb, db, axis, bm0, bm1) Then Return False

        ' Example: projected intervals [0,1] and [0.5,2] overlap by 0.5 and intersect; [0,1] and
        ' [1,2] overlap by 0 and do not.
        Return Math.Min(am1, bm1) - Math.Max(am0, bm0) > ContactTol
    End Function

    ''' <summary>
    ''' Example: distances {0.5, 0, -0.2} straddle the plane; {0.5, 0.000001, 0.2} do not, because
    ''' the middle value lies within ContactTol.
    ''' </summary>
    Private Function HasStrictBothSides(d() As Double) As Boolean
        Dim p = False, n = False
        For i As Integer = 0 To 2
            If d(i) > ContactTol Then p = True
            If d(i) < -ContactTol Then n = True
        Next
        Return p AndAlso n
    End Function

    ''' <summary>
    ''' Gathers the projections onto dirv of vertices lying on the plane within ContactTol and of
    ''' points where an edge's endpoints lie strictly on opposite sides.
    ''' </summary>
    Private Function TriInterval(v() As Vector3d, d() As Double, dirv As Vector3d,
                                 ByRef tmin As Double, ByRef tmax As Double) As Boolean
        tmin = Double.PositiveInfinity
        tmax = Double.NegativeInfinity

        For i As Integer = 0 To 2
            Dim j = (i + 1) Mod 3

            If Math.Abs(d(i)) <= ContactTol Then
                Dim t = Vector3d.Dot(v(i), dirv)
                tmin = Math.Min(tmin, t)
                tmax = Math.Max(tmax, t)
            End If

            If (d(i) > ContactTol AndAlso d(j) < -ContactTol) OrElse
               (d(i) < -ContactTol AndAlso d(j) > ContactTol) Then
                ' s is the fraction along the edge where the signed distance reaches zero; e.g.
                ' d(i) = 0.2 and d(j) = -0.6 give s = 0.25.
                Dim s = d(i) / (d(i) - d(j))
                Dim p = v(i) + (v(j) - v(i)) * s
                Dim t = Vector3d.Dot(p, dirv)
                tmin = Math.Min(tmin, t)
                tmax = Math.Max(tmax, t)
            End If
        Next

        ' Returns False only when no point was gathered and tmin is still +infinity.
        Return tmax >= tmin
    End Function

    ''' <summary>
    ''' Checks the source vertices in order, and the first conclusive one decides: 1 means inside, 0
    ''' means outside, and an undecided vertex (-1) moves on to the next.
    ''' </summary>
    Private Function IsTreeInsideTree(src As BvhTree, target As BvhTree) As Boolean
        If src.P.Count < 3 OrElse target.Root Is Nothing Then Return False

        For i As Integer = 0 To src.P.Count - 1
            Dim r = RayCastInside(src.P(i), target)
            If r = 1 Then Return True
            If r = 0 Then Return False
        Next

        Return False
    End Function

    ''' <summary>
    ''' Returns 1 for inside, 0 for outside and -1 for undecided. Up to six fixed directions are
    ''' tried in turn; a hit at the origin ends with -1 at once, an ambiguous direction is dropped
    ''' for the next, and the first clean direction decides by the parity of its hit count.
    ''' </summary>
    Private Function RayCastInside(p As Vector3d, target As BvhTree) As Integer
        Dim dirs() As Vector3d = {
            Vector3d.Normalize(New Vector3d(0.5773, 0.3121, 0.7547)),
            Vector3d.Normalize(New Vector3d(-0.2917, 0.8413, 0.4531)),
            Vector3d.Normalize(New Vector3d(0.6619, -0.4127, 0.6249)),
            Vector3d.Normalize(New Vector3d(-0.5231, -0.3761, -0.7634)),
            Vector3d.Normalize(New Vector3d(0.1913, -0.7127, -0.6749)),
            Vector3d.Normalize(New Vector3d(-0.8231, 0.2761, 0.4934))
        }

        For i As Integer = 0 To dirs.Length - 1
            Dim dir = dirs(i)
            Dim cnt As Integer = 0
            Dim ambiguous As Boolean = False
            Dim onSurface As Boolean = False

            RayCountHits(target, target.Root, p, dir, cnt, ambiguous, onSurface)

            If onSurface Then Return -1
            If Not ambiguous Then Return If(cnt Mod 2 = 1, 1, 0)
        Next

        Return -1
    End Function

    ''' <summary>
    ''' Slab test that clips the ray's parameter range against the box on each axis. Example: origin
    ''' x = 0, direction x = 1 and box x in [2,5] give t in [2,5], a hit.
    ''' </summary>
    Private Function RayAabbHit(o As Vector3d, d As Vector3d, n As BvhNode) As Boolean
        Dim tmin = Double.NegativeInfinity
        Dim tmax = Double.PositiveInfinity

        For i As Integer = 0 To 2
            Dim ov = AxisValue(o, i)
            Dim dv = AxisValue(d, i)
            Dim mn = AxisValue(n.BMin, i)
            Dim mx = AxisValue(n.BMax, i)

            ' A direction nearly parallel to this axis can only hit if the origin already lies
            ' within the slab.
            If Math.Abs(dv) < 1.0E-12 Then
                If ov < mn OrElse ov > mx Then Return False
            Else
                Dim t1 = (mn - ov) / dv
                Dim t2 = (mx - ov) / dv
                If t1 > t2 Then
                    Dim tmp = t1
                    t1 = t2
                    t2 = tmp
                End If
                tmin = Math.Max(tmin, t1)
                tmax = Math.Min(tmax, t2)
                If tmin > tmax Then Return False
            End If
        Next

        ' Rejects boxes entirely behind the origin and accepts boxes that contain the origin.
        Return tmax >= 0.0
    End Function

    ''' <summary>
    ''' Ray-triangle test in the well-known Möller-Trumbore form, accumulating results through ByRef
    ''' arguments. Once onSurface is set, the remaining traversal returns at once.
    ''' </summary>
    Private Sub RayCountHits(tree As BvhTree, node As BvhNode, o As Vector3d, d As Vector3d,
                             ByRef cnt As Integer, ByRef ambiguous As Boolean, ByRef onSurface As Boolean)
        If onSurface Then Return
        If Not RayAabbHit(o, d, node) Then Return

        If Not node.IsLeaf Then
            RayCountHits(tree, node.Left, o, d, cnt, ambiguous, onSurface)
            RayCountHits(tree, node.Right, o, d, cnt, ambiguous, onSurface)
            Return
        End If

        For i As Integer = node.First To node.First + node.Count - 1
            Dim k = tree.Tri(i)
            Dim p0 = tree.P(k * 3)
            Dim p1 = tree.P(k * 3 + 1)
            Dim p2 = tree.P(k * 3 + 2)

            Dim e1 = p1 - p0
            Dim e2 = p2 - p0
            Dim p = Vector3d.Cross(d, e2)
            Dim det = Vector3d.Dot(e1, p)

            ' A ray parallel to a triangle cannot cross it; it only makes the direction ambiguous
            ' when the origin lies in that triangle's plane.
            If Math.Abs(det) < 1.0E-12 Then
                Dim n = Vector3d.Cross(e1, e2)
                If n.Length > 0 Then
                    n = Vector3d.Normalize(n)
                    If Math.Abs(Vector3d.Dot(o - p0, n)) <= ContactTol Then ambiguous = True
                End If
                Continue For
            End If

            Dim invDet = 1.0 / det
            Dim tv = o - p0
            Dim u = Vector3d.Dot(tv, p) * invDet
            ' The bounds are slightly wider than [0,1] so hits just outside an edge still reach
            ' the ambiguity test below instead of being dropped.
            If u < -0.000001 OrElse u > 1.000001 Then Continue For

            Dim q = Vector3d.Cross(tv, e1)
            Dim v = Vector3d.Dot(d, q) * invDet
            If v < -0.000001 OrElse u + v > 1.000001 Then Continue For

            Dim t = Vector3d.Dot(e2, q) * invDet
            ' A hit within ContactTol of the origin means the point lies on the surface.
            If Math.Abs(t) <= ContactTol Then
                onSurface = True
                Return
            End If

            If t < 0 Then Continue For

            ' Hits within 1e-6 of an edge or vertex may be counted by two neighboring triangles,
            ' so the direction is marked ambiguous rather than counted.
            If u < 0.000001 OrElse v < 0.000001 OrElse u + v > 0.999999 Then
                ambiguous = True
                Continue For
            End If

            cnt += 1
        Next
    End Sub


    ''' <summary>
    ''' Same pairing and layer-pair deduplication as CheckInterferenceBVH, but each item pair goes
    ''' through IsItemInterfered with no bounding volumes, so the cost grows with the product of the
    ''' two items' edge and triangle counts.
    ''' </summary>
    Public Function CheckInterference() As List(Of Tuple(Of Integer, Integer))

        Dim res As New List(Of Tuple(Of Integer, Integer))
        Dim seen As New HashSet(Of Tuple(Of Integer, Integer))

        For i As Integer = 0 To Item.Count - 1
            For j As Integer = i + 1 To Item.Count - 1

                If Item(i).LayerNo = Item(j).LayerNo Then Continue For

                Dim a = Math.Min(Item(i).LayerNo, Item(j).LayerNo) - 1
                Dim b = Math.Max(Item(i).LayerNo, Item(j).LayerNo) - 1

                Dim key = Tuple.Create(a, b)
                If seen.Contains(key) Then Continue For

                If IsItemInterfered(Item(i), Item(j)) Then
                    seen.Add(key)
                    res.Add(key)
                End If

            Next
        Next

        Return res
    End Function

    ''' <summary>
    ''' Largest triangle count a node keeps without splitting, except nodes whose centroids all
    ''' coincide.
    ''' </summary>
    Private Const BvhLeafSize As Integer = 4
    ''' <summary>
    ''' Distance tolerance in model units used for box padding, plane sides, interval overlap and
    ''' surface and boundary tests; contact within it is not treated as interference.
    ''' </summary>
    Private Const ContactTol As Double = 0.00001

    ''' <summary>
    ''' A node covers the slice First..First+Count-1 of its tree's Tri array; IsLeaf checks only
    ''' Left because BuildBvhNode always sets both children together.
    ''' </summary>
    Private Class BvhNode
        Public BMin As Vector3d
        Public BMax As Vector3d
        Public Left As BvhNode
        Public Right As BvhNode
        Public First As Integer
        Public Count As Integer

        Public ReadOnly Property IsLeaf As Boolean
            Get
                Return Left Is Nothing
            End Get
        End Property
    End Class

    ''' <summary>
    ''' P holds three points per triangle, Tri is the sorted permutation of triangle numbers, and
    ''' Root is Nothing when there are no triangles.
    ''' </summary>
    Private Class BvhTree
        Public Root As BvhNode
        Public Tri() As Integer
        Public P As List(Of Vector3d)
    End Class

    ''' <summary>
    ''' Any one check reports interference: edge crossings each way, the first vertex of each item
    ''' inside the other for full containment, sampled points just inside each item's faces, and
    ''' edge pieces between cut points lying inside the other item.
    ''' </summary>
    Private Function IsItemInterfered(a As ElementInfo, b As ElementInfo) As Boolean

        If IsEdgeCrossFace(a, b) Then Return True
        If IsEdgeCrossFace(b, a) Then Return True

        If a.face_p.Count > 0 AndAlso IsPointInside(a.face_p(0), b) Then Return True
        If b.face_p.Count > 0 AndAlso IsPointInside(b.face_p(0), a) Then Return True

        If IsInnerOffsetPointInside(a, b) Then Return True
        If IsInnerOffsetPointInside(b, a) Then Return True

        If IsEdgeInsideTarget(a, b) Then Return True
        If IsEdgeInsideTarget(b, a) Then Return True

        Return False
    End Function

    ''' <summary>
    ''' Treats a non-finite intersection, or one within 1e-5 of either segment end, as unusable, so
    ''' endpoint touches are not crossings and ray tests try another direction.
    ''' </summary>
    Private Function IsNaNIntersection(xp As Vector3d, parat As Double) As Boolean
        If Double.IsNaN(xp.X) OrElse Double.IsNaN(xp.Y) OrElse Double.IsNaN(xp.Z) OrElse Double.IsNaN(parat) Then Return True
        If parat <= 0.00001 OrElse parat >= 0.99999 Then Return True
        Return False
    End Function


    ''' <summary>
    ''' For each source triangle, samples its centroid g and the three points 60% of the way from g
    ''' to each vertex; e.g. with g at the origin and vertex a at (1,0,0), the sample is (0.6,0,0).
    ''' Each sample is moved gosa along the normal, and whichever side lies inside src is tested
    ''' against target.
    ''' </summary>
    Private Function IsInnerOffsetPointInside(src As ElementInfo, target As ElementInfo) As Boolean
        If src.face_p.Count < 3 OrElse target.face_p.Count < 3 Then Return False

        Dim gosa As Double = 0.0001
        For i As Integer = 0 To src.face_p.Count \ 3 - 1

            Dim a = src.face_p(i * 3 + 0)
            Dim b = src.face_p(i * 3 + 1)
            Dim c = src.face_p(i * 3 + 2)

            Dim n = Vector3d.Normalize(Vector3d.Cross(b - a, c - a))

            ' A zero-area triangle has no normal, and normalizing the zero vector gives NaN
            ' components.
            If Double.IsNaN(n.X) OrElse Double.IsNaN(n.Y) OrElse Double.IsNaN(n.Z) Then Continue For

            Dim g = (a + b + c) / 3.0

            Dim pts() As Vector3d = {
                g,
                g * 0.4 + a * 0.6,
                g * 0.4 + b * 0.6,
                g * 0.4 + c * 0.6
            }

            For Each p In pts

                Dim tp As Vector3d
                Dim p1 = p + n * gosa
                Dim p2 = p - n * gosa

                ' Moving the sample off src's surface keeps it from being rejected as a surface
                ' point inside IsPointInside; p2 is tried first, then p1.
                If IsPointInside(p2, src) Then
                    tp = p2
                ElseIf IsPointInside(p1, src) Then
                    tp = p1
                Else
                    Continue For
                End If

                If IsPointInside(tp, target) = True Then Return True

            Next

        Next

        Return False
    End Function

    ''' <summary>
    ''' Cuts each source edge at the parameters where it meets target triangles, including their
    ''' boundaries, and tests the midpoint of every piece for being inside target. Example: cuts at
    ''' 0.3 and 0.7 test t = 0.15, 0.5 and 0.85.
    ''' </summary>
    Private Function IsEdgeInsideTarget(src As ElementInfo, target As ElementInfo) As Boolean

        If target.face_p.Count < 3 Then Return False

        For s As Integer = 0 To src.face_l.Count \ 2 - 1

            Dim a = src.face_l(s * 2 + 0)
            Dim b = src.face_l(s * 2 + 1)
            Dim ab = b - a

            ' Always including 0 and 1 means an edge with no cuts still has its midpoint tested.
            Dim cutTs As New List(Of Double)
            cutTs.Add(0.0)
            cutTs.Add(1.0)

            For k As Integer = 0 To target.face_p.Count \ 3 - 1

                Dim p0 = target.face_p(k * 3 + 0)
                Dim p1 = target.face_p(k * 3 + 1)
                Dim p2 = target.face_p(k * 3 + 2)

                Dim n = Vector3d.Cross(p1 - p0, p2 - p0)
                If n.Length <= 0.0 Then Continue For
                n = Vector3d.Normalize(n)

                Dim da = Vector3d.Dot(a - p0, n)
                Dim db = Vector3d.Dot(b - p0, n)

                ' An edge parallel to the triangle's plane has no single crossing parameter.
                If Math.Abs(da - db) < 0.000000001 Then Continue For

                Dim t = da / (da - db)
                ' Only crossings strictly between the edge's endpoints split it.
                If t <= 0.0 OrElse t >= 1.0 Then Continue For

                Dim xp = a + ab * t

                If IsOnTriangleBoundary(xp, p0, p1, p2) OrElse CalTool3D.detectPointIsEnclosedByPolygon(xp, p0, p1, p2) Then
                    cutTs.Add(t)
                End If

            Next

            cutTs.Sort()

            For i As Integer = 0 To cutTs.Count - 2
                ' Pieces shorter than 1e-6 in parameter come from repeated cuts and are skipped.
                If cutTs(i + 1) - cutTs(i) <= 0.000001 Then Continue For

                Dim tm = (cutTs(i) + cutTs(i + 1)) * 0.5
                Dim pm = a + ab * tm

                If IsPointInside(pm, target) Then
                    Return True
                End If
            Next

        Next

        Return False
    End Function

    ''' <summary>
    ''' True when an edge of itemLine crosses a triangle of itemFace at a point that is away from
    ''' both edge ends and off the triangle's boundary. Edges whose two endpoints both lie within
    ''' ContactTol of the triangle's plane are skipped, so coplanar contact does not count.
    ''' </summary>
    Private Function IsEdgeCrossFace(itemLine As ElementInfo, itemFace As ElementInfo) As Boolean

        Dim xp As Vector3d = New Vector3d(0, 0, 0)
        Dim parat As Double = 0.0

        For i As Integer = 0 To itemLine.face_l.Count \ 2 - 1
            Dim lsp = itemLine.face_l(i * 2 + 0)
            Dim lep = itemLine.face_l(i * 2 + 1)

            For j As Integer = 0 To itemFace.face_p.Count \ 3 - 1

                Dim asp = itemFace.face_p(j * 3 + 0)
                Dim bsp = itemFace.face_p(j * 3 + 1)
                Dim csp = itemFace.face_p(j * 3 + 2)

                If CalTool3D.calcDistancePointAndPlane(lsp, asp, bsp, csp) <= ContactTol AndAlso
                   CalTool3D.calcDistancePointAndPlane(lep, asp, bsp, csp) <= ContactTol Then
                    Continue For
                End If

                If CalTool3D.detectIsIntersectedLineSegmentAndPolygon(
                lsp, lep, asp, bsp, csp, xp, parat) Then

                    If IsNaNIntersection(xp, parat) = False AndAlso
                       IsOnTriangleBoundary(xp, asp, bsp, csp) = False Then
                        Return True
                    End If
                End If
            Next
        Next

        Return False

    End Function

    ''' <summary>
    ''' Points on the target's surface count as outside. Otherwise parity is taken along up to four
    ''' fixed directions; a direction is dropped when a crossing is unusable or lies on a triangle
    ''' edge, and the first clean direction decides. If all four are dropped, the result is False.
    ''' </summary>
    Private Function IsPointInside(p As Vector3d, target As ElementInfo) As Boolean

        If target.face_p.Count < 3 Then Return False

        ' maxd is the distance to the farthest target point; a segment of length maxd * 2 + 1
        ' (e.g. 21 for maxd = 10) ends beyond the whole target.
        Dim maxd As Double = 0.0

        For i As Integer = 0 To target.face_p.Count - 1
            maxd = Math.Max(maxd, (target.face_p(i) - p).Length)
        Next

        For i As Integer = 0 To target.face_p.Count \ 3 - 1

            Dim a = target.face_p(i * 3 + 0)
            Dim b = target.face_p(i * 3 + 1)
            Dim c = target.face_p(i * 3 + 2)

            If CalTool3D.calcDistancePointAndPlane(p, a, b, c) <= ContactTol Then

                If IsOnTriangleBoundary(p, a, b, c) OrElse
                   CalTool3D.detectPointIsEnclosedByPolygon(p, a, b, c) Then
                    Return False
                End If

            End If

        Next

        Dim dirs() As Vector3d = {
            Vector3d.Normalize(New Vector3d(0.5773, 0.3121, 0.7547)),
            Vector3d.Normalize(New Vector3d(-0.2917, 0.8413, 0.4531)),
            Vector3d.Normalize(New Vector3d(0.6619, -0.4127, 0.6249)),
            Vector3d.Normalize(New Vector3d(-0.5231, -0.3761, -0.7634))
        }

        Dim xp = New Vector3d(0, 0, 0)
        Dim parat As Double = 0.0

        For Each d In dirs

            Dim cnt As Integer = 0
            Dim bad As Boolean = False

            Dim p2 = p + d * (maxd * 2.0 + 1.0)

            For i As Integer = 0 To target.face_p.Count \ 3 - 1

                Dim a = target.face_p(i * 3 + 0)
                Dim b = target.face_p(i * 3 + 1)
                Dim c = target.face_p(i * 3 + 2)

                If Not CalTool3D.detectIsIntersectedLineSegmentAndPolygon(p, p2, a, b, c, xp, parat) Then
                    Continue For
                End If

                If IsNaNIntersection(xp, parat) OrElse IsOnTriangleBoundary(xp, a, b, c) Then
                    bad = True
                    Exit For
                End If

                cnt += 1

            Next

            If Not bad Then
                Return (cnt Mod 2) = 1
            End If

        Next

        Return False

    End Function

    ''' <summary>
    ''' A point within ContactTol of any of the three edges counts as on the boundary.
    ''' </summary>
    Private Function IsOnTriangleBoundary(p As Vector3d, v0 As Vector3d, v1 As Vector3d, v2 As Vector3d) As Boolean
        Return DistPointSegment(p, v0, v1) <= ContactTol OrElse
               DistPointSegment(p, v1, v2) <= ContactTol OrElse
               DistPointSegment(p, v2, v0) <= ContactTol
    End Function

    Private Function DistPointSegment(p As Vector3d, a As Vector3d, b As Vector3d) As Double
        Dim ab = b - a
        Dim l2 = Vector3d.Dot(ab, ab)
        If l2 <= 0.0 Then Return (p - a).Length
        ' The projection is clamped to the segment; e.g. a = (0,0,0), b = (2,0,0) and p = (3,1,0)
        ' give t = 1.5 → 1, distance √2.
        Dim t = Math.Max(0.0, Math.Min(1.0, Vector3d.Dot(p - a, ab) / l2))
        Return (p - (a + ab * t)).Length
    End Function

    ''' <summary>
    ''' Records every triangle the segment la-lb crosses in items whose layer, at LayerNo - 1, is
    ''' displayed, then returns the item of the hit with the smallest Depth and sets CrossPnt to its
    ''' crossing point. With no hits it returns -1 and leaves CrossPnt unchanged.
    ''' </summary>
    Public Function PickParts(la As Vector3d, lb As Vector3d, ByRef CrossPnt As Vector3d) As Integer

        PickedItem.Clear()

        Dim i As Integer
        For i = 0 To Item.Count - 1
            'ブロックの中に1つでも表示レイヤがあったら付加する
            If Layer(Item(i).LayerNo - 1).Dispflag = True Then

                Dim xp As Vector3d = New Vector3d(0, 0, 0)
                Dim parat As Double = 0.0

                Dim j As Double
                For j = 0 To Item(i).face_p.Count / 3.0 - 1
                    If CalTool3D.detectIsIntersectedLineSegmentAndPolygon(la, lb, Item(i).face_p(j * 3 + 0),
                                                Item(i).face_p(j * 3 + 1), Item(i).face_p(j * 3 + 2), xp, parat) Then

                        '1レコード追加する
                        PickedItem.Add(New CPickedItem(i, j, -1, parat, xp))
                    End If
                Next

            End If
        Next


        Dim PickedPartsIdx As Integer = -1

        If PickedItem.Count = 0 Then
            Return PickedPartsIdx
        End If

        'あたったオブジェクトのうち、一番手前の面を取得する
        Dim iii As Integer = -1
        Dim Depth As Double
        Depth = 9999999.9

        ' The strict comparison keeps the first of equal-depth hits; a hit whose Depth is
        ' 9999999.9 or more is never chosen, leaving the result -1.
        For i = 0 To PickedItem.Count - 1
            If PickedItem(i).Depth < Depth Then
                Depth = PickedItem(i).Depth
                iii = PickedItem(i).ItemIdx
                CrossPnt = PickedItem(i).CrossPoint
            End If
        Next

        Return iii

    End Function

    ''' <summary>
    ''' Finds the frontmost crossed triangle as PickParts does, then snaps to its vertex closest to
    ''' the crossing point among those nearer than gosa. It returns 1 with ItemIdx and PntIdx (an
    ''' index into face_p) or -1 with both set to -1; when nothing is hit, it returns -1 and leaves
    ''' both arguments unchanged.
    ''' </summary>
    Public Function PickPoint(la As Vector3d, lb As Vector3d, gosa As Double, ByRef ItemIdx As Integer, ByRef PntIdx As Integer) As Integer

        PickedItem.Clear()

        Dim i As Integer
        For i = 0 To Item.Count - 1
            'ブロックの中に1つでも表示レイヤがあったら付加する
            If Layer(Item(i).LayerNo - 1).Dispflag = True Then

                Dim xp As Vector3d = New Vector3d(0, 0, 0)
                Dim parat As Double = 0.0

                Dim j As Double
                For j = 0 To Item(i).face_p.Count / 3.0 - 1
                    If CalTool3D.detectIsIntersectedLineSegmentAndPolygon(la, lb, Item(i).face_p(j * 3 + 0),
                                                Item(i).face_p(j * 3 + 1), Item(i).face_p(j * 3 + 2), xp, parat) Then

                        '1レコード追加する
                        PickedItem.Add(New CPickedItem(i, j, -1, parat, xp))
                    End If
                Next

            End If

        Next

        Dim isPicked As Integer = -1

        If PickedItem.Count = 0 Then
            Return isPicked
        End If

        'あたったオブジェクトのうち、一番手前の面を取得する
        Dim iii As Integer = -1
        Dim ppp As Integer = -1
        Dim PolyIdx As Integer = 0

        '一番手前に当たっている面の選択
        Dim Depth As Double = 9999999.9

        For i = 0 To PickedItem.Count - 1
            If PickedItem(i).Depth < Depth Then
                Depth = PickedItem(i).Depth
                iii = PickedItem(i).ItemIdx
                PolyIdx = PickedItem(i).PolygonIdx
                ppp = i
            End If
        Next

        isPicked = -1
        ItemIdx = -1
        PntIdx = -1
        '選択した面の一番近くの点にスナップする
        Dim MinDP As Double
        Dim DP As Double

        MinDP = 99999.9

        ' Example: PolyIdx 5 checks face_p points 15, 16 and 17.
        For i = 0 To 2
            DP = (Item(iii).face_p(PolyIdx * 3 + i) - PickedItem(ppp).CrossPoint).Length
            If DP < gosa AndAlso DP < MinDP Then
                ItemIdx = iii
                PntIdx = PolyIdx * 3 + i
                MinDP = DP
                isPicked = 1
            End If

        Next

        Return isPicked

    End Function
End Class
