' Moves a 三次元形状 between memory and a file that may hold free text ahead of an XML part, makes
' field-by-field deep copies of it, and compares two instances field by field. WriteXML appends
' the serialized object after any text already in the file, and ReadXML skips that text,
' deserializing everything from the first XML declaration line onward. Both use FileIOEncoding()
' so the text and XML parts are decoded as they were written. Copy三次元形状 and IsSame陸閘 visit the
' same members in the same order, so a member added to one should be added to the other.
Imports System.IO
Imports System.Text
Imports System.Xml.Serialization

Module XmlTool
    ''' <summary>
    ''' 最初のデータモデルを生成する
    ''' </summary>
    Public Sub InitModelData()
        ' The shared modelData is replaced by a new instance, not cleared, so its contents are
        ' whatever the 三次元形状 constructor leaves in them.
        modelData = New 三次元形状()
    End Sub
    ''' <summary>
    ''' XMLファイルを読み込む
    ''' </summary>
    ''' <param name="filePath"></param>
    ''' <param name="data"></param>
    ''' <remarks></remarks>
    Public Sub ReadXML(ByVal filePath As String, ByRef data As WindowsApplication1.三次元形状)

        ' Collects only the XML part of the file; if it stays empty, data is never assigned and
        ' the caller keeps the object it passed in.
        Dim xmlContent As String = ""

        ' Switches once and never back, so every line after the first declaration is kept,
        ' including any text lines that follow the XML.
        Dim isXmlStarted As Boolean = False

        ' ファイルを1行ずつ読み込む
        Using reader As New System.IO.StreamReader(filePath, FileIOEncoding())
            Dim line As String
            Do
                ' ReadLine returns Nothing only at end of file; an empty line is "" and is kept or
                ' echoed like any other line.
                line = reader.ReadLine()
                If line Is Nothing Then Exit Do
                ' Leading spaces are trimmed before the test, so an indented declaration still
                ' counts, but a declaration that follows other text on the same line does not.
                If line.TrimStart().StartsWith("<?xml version=") Then
                    isXmlStarted = True
                End If
                If isXmlStarted Then
                    ' NewLine is added back because ReadLine strips the line ending; without it
                    ' adjacent lines would run together inside the XML.
                    xmlContent &= line & Environment.NewLine
                Else
                    ' Text lines ahead of the XML are not returned to the caller; they only go to
                    ' the console.
                    Console.WriteLine("Text Line: " & line)  ' テキストスキップし、XML以外の行を表示
                End If
            Loop
        End Using

        ' XMLコンテンツをデシリアライズ
        If Not String.IsNullOrEmpty(xmlContent) Then
            ' A malformed or mismatched XML part is reported on the console and swallowed, so the
            ' caller cannot tell a failed load from a file with no XML; in both cases data is left
            ' as passed.
            Try
                ' The serializer is built for 三次元形状 itself, so the root element in the file must
                ' match what WriteXML produces for that type.
                Dim serializer As New XmlSerializer(GetType(WindowsApplication1.三次元形状))
                Using stringReader As New System.IO.StringReader(xmlContent)
                    ' data is ByRef and receives a newly deserialized object, so the caller's
                    ' variable ends up pointing at a different instance than the one it passed.
                    data = CType(serializer.Deserialize(stringReader), WindowsApplication1.三次元形状)
                End Using
            Catch ex As Exception
                Console.WriteLine("XMLのデシリアライズに失敗しました: " & ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' XMLファイルに書き込む
    ''' </summary>
    ''' <param name="filePath"></param>
    ''' <param name="data"></param>
    ''' <returns>0 when written, -1 when the write failed (as Write_DFile_Stream)</returns>
    ''' <remarks></remarks>
    Public Function WriteXML(ByVal filePath As String, ByRef data As WindowsApplication1.三次元形状) As Integer
        ' The success path has no Return, so the function yields the Integer default 0 when the
        ' Using block completes.
        Try
            Dim serializer As New XmlSerializer(GetType(WindowsApplication1.三次元形状))
            ' Passing True appends to the file, so any text already in it stays in front of the
            ' XML. The encoding must be the one of the text part and of ReadXML. The serializer writes its
            ' own XML declaration, which is what ReadXML looks for.
            Using writer As New StreamWriter(filePath, True, FileIOEncoding())
                ' Starts a fresh line so the declaration written by the serializer begins its own
                ' line even when the existing text does not end in a line break; ReadXML only
                ' recognises a declaration at the start of a line.
                writer.WriteLine()
                ' data is ByRef only for the call's signature; it is read here and not reassigned.
                serializer.Serialize(writer, data)
            End Using
        Catch ex As Exception
            ' The -1 tells the caller; part of the XML may already have been appended by then.
            Console.WriteLine("XMLのシリアライズに失敗しました: " & ex.Message)
            ' Any exception from opening, writing or closing the file ends up here, including a
            ' missing directory or a locked file.
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' 三次元形状を新しいインスタンスとしてコピーする
    ''' </summary>
    ''' <param name="src"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Copy三次元形状(ByVal src As 三次元形状) As 三次元形状
        ' Builds every nested object anew instead of sharing src's, so later edits to the copy do
        ' not reach src through these objects. src, src.陸閘形状情報 and its four parts must not be
        ' Nothing, because their members are read without a check.
        Dim dest As New 三次元形状
        dest.形状設定方法 = src.形状設定方法
        dest.形状入力方法 = src.形状入力方法
        ' The four parts are copied member by member, in the same order that IsSame陸閘 compares
        ' them.
        dest.陸閘形状情報 = New WindowsApplication1.三次元形状陸閘形状情報
        Dim d陸閘形状情報 As WindowsApplication1.三次元形状陸閘形状情報 = dest.陸閘形状情報
        d陸閘形状情報.戸当り右 = New WindowsApplication1.三次元形状陸閘形状情報戸当り右
        d陸閘形状情報.戸当り右.名称 = src.陸閘形状情報.戸当り右.名称
        d陸閘形状情報.戸当り右.単位体積重量_飽和 = src.陸閘形状情報.戸当り右.単位体積重量_飽和
        d陸閘形状情報.戸当り右.単位体積重量_湿潤 = src.陸閘形状情報.戸当り右.単位体積重量_湿潤
        d陸閘形状情報.戸当り右.単位体積重量_水中 = src.陸閘形状情報.戸当り右.単位体積重量_水中
        d陸閘形状情報.戸当り右.ブロック配置基準_X = src.陸閘形状情報.戸当り右.ブロック配置基準_X
        d陸閘形状情報.戸当り右.ブロック配置基準_Y = src.陸閘形状情報.戸当り右.ブロック配置基準_Y
        d陸閘形状情報.戸当り右.ブロック配置基準_Z = src.陸閘形状情報.戸当り右.ブロック配置基準_Z
        d陸閘形状情報.戸当り右.色設定 = src.陸閘形状情報.戸当り右.色設定
        d陸閘形状情報.戸当り右.形状設定_天端幅 = src.陸閘形状情報.戸当り右.形状設定_天端幅
        d陸閘形状情報.戸当り右.形状設定_下端幅 = src.陸閘形状情報.戸当り右.形状設定_下端幅
        d陸閘形状情報.戸当り右.形状設定_高さ = src.陸閘形状情報.戸当り右.形状設定_高さ
        d陸閘形状情報.戸当り右.形状設定_延長 = src.陸閘形状情報.戸当り右.形状設定_延長
        ' The left part also carries 同一設定, which the right part does not have, so it gets one more
        ' assignment than the right one.
        d陸閘形状情報.戸当り左 = New WindowsApplication1.三次元形状陸閘形状情報戸当り左
        d陸閘形状情報.戸当り左.名称 = src.陸閘形状情報.戸当り左.名称
        d陸閘形状情報.戸当り左.単位体積重量_飽和 = src.陸閘形状情報.戸当り左.単位体積重量_飽和
        d陸閘形状情報.戸当り左.単位体積重量_湿潤 = src.陸閘形状情報.戸当り左.単位体積重量_湿潤
        d陸閘形状情報.戸当り左.単位体積重量_水中 = src.陸閘形状情報.戸当り左.単位体積重量_水中
        d陸閘形状情報.戸当り左.ブロック配置基準_X = src.陸閘形状情報.戸当り左.ブロック配置基準_X
        d陸閘形状情報.戸当り左.ブロック配置基準_Y = src.陸閘形状情報.戸当り左.ブロック配置基準_Y
        d陸閘形状情報.戸当り左.ブロック配置基準_Z = src.陸閘形状情報.戸当り左.ブロック配置基準_Z
        d陸閘形状情報.戸当り左.色設定 = src.陸閘形状情報.戸当り左.色設定
        d陸閘形状情報.戸当り左.形状設定_天端幅 = src.陸閘形状情報.戸当り左.形状設定_天端幅
        d陸閘形状情報.戸当り左.形状設定_下端幅 = src.陸閘形状情報.戸当り左.形状設定_下端幅
        d陸閘形状情報.戸当り左.形状設定_高さ = src.陸閘形状情報.戸当り左.形状設定_高さ
        d陸閘形状情報.戸当り左.形状設定_延長 = src.陸閘形状情報.戸当り左.形状設定_延長
        d陸閘形状情報.戸当り左.同一設定 = src.陸閘形状情報.戸当り左.同一設定
        ' The two lower parts use a single 形状設定_幅 where the side parts have 天端幅 and 下端幅.
        d陸閘形状情報.底版開口部 = New WindowsApplication1.三次元形状陸閘形状情報底版開口部
        d陸閘形状情報.底版開口部.名称 = src.陸閘形状情報.底版開口部.名称
        d陸閘形状情報.底版開口部.単位体積重量_飽和 = src.陸閘形状情報.底版開口部.単位体積重量_飽和
        d陸閘形状情報.底版開口部.単位体積重量_湿潤 = src.陸閘形状情報.底版開口部.単位体積重量_湿潤
        d陸閘形状情報.底版開口部.単位体積重量_水中 = src.陸閘形状情報.底版開口部.単位体積重量_水中
        d陸閘形状情報.底版開口部.ブロック配置基準_X = src.陸閘形状情報.底版開口部.ブロック配置基準_X
        d陸閘形状情報.底版開口部.ブロック配置基準_Y = src.陸閘形状情報.底版開口部.ブロック配置基準_Y
        d陸閘形状情報.底版開口部.ブロック配置基準_Z = src.陸閘形状情報.底版開口部.ブロック配置基準_Z
        d陸閘形状情報.底版開口部.色設定 = src.陸閘形状情報.底版開口部.色設定
        d陸閘形状情報.底版開口部.形状設定_幅 = src.陸閘形状情報.底版開口部.形状設定_幅
        d陸閘形状情報.底版開口部.形状設定_高さ = src.陸閘形状情報.底版開口部.形状設定_高さ
        d陸閘形状情報.底版開口部.形状設定_延長 = src.陸閘形状情報.底版開口部.形状設定_延長
        d陸閘形状情報.底版格納部 = New WindowsApplication1.三次元形状陸閘形状情報底版格納部
        d陸閘形状情報.底版格納部.名称 = src.陸閘形状情報.底版格納部.名称
        d陸閘形状情報.底版格納部.単位体積重量_飽和 = src.陸閘形状情報.底版格納部.単位体積重量_飽和
        d陸閘形状情報.底版格納部.単位体積重量_湿潤 = src.陸閘形状情報.底版格納部.単位体積重量_湿潤
        d陸閘形状情報.底版格納部.単位体積重量_水中 = src.陸閘形状情報.底版格納部.単位体積重量_水中
        d陸閘形状情報.底版格納部.ブロック配置基準_X = src.陸閘形状情報.底版格納部.ブロック配置基準_X
        d陸閘形状情報.底版格納部.ブロック配置基準_Y = src.陸閘形状情報.底版格納部.ブロック配置基準_Y
        d陸閘形状情報.底版格納部.ブロック配置基準_Z = src.陸閘形状情報.底版格納部.ブロック配置基準_Z
        d陸閘形状情報.底版格納部.色設定 = src.陸閘形状情報.底版格納部.色設定
        d陸閘形状情報.底版格納部.形状設定_幅 = src.陸閘形状情報.底版格納部.形状設定_幅
        d陸閘形状情報.底版格納部.形状設定_高さ = src.陸閘形状情報.底版格納部.形状設定_高さ
        d陸閘形状情報.底版格納部.形状設定_延長 = src.陸閘形状情報.底版格納部.形状設定_延長
        ' When src has no block array, dest.任意ブロック形状情報 is left as the constructor set it, not
        ' assigned.
        If src.任意ブロック形状情報 IsNot Nothing Then
            Dim d任意ブロック形状 As 三次元形状任意ブロック()
            ' ReDim takes the upper bound, so a source length of 3 gives an array with indices 0
            ' to 2; a length of 0 gives an empty array, and the loop below then runs zero times.
            ReDim d任意ブロック形状(src.任意ブロック形状情報.Length - 1)
            For i = 0 To src.任意ブロック形状情報.Length - 1
                ' Each element must be non-Nothing, since its members are read directly.
                Dim src任意ブロック As WindowsApplication1.三次元形状任意ブロック = src.任意ブロック形状情報(i)
                Dim dest任意ブロック As New WindowsApplication1.三次元形状任意ブロック
                dest任意ブロック.名称 = src任意ブロック.名称
                dest任意ブロック.ブロック種別 = src任意ブロック.ブロック種別
                dest任意ブロック.単位体積重量_飽和 = src任意ブロック.単位体積重量_飽和
                dest任意ブロック.単位体積重量_湿潤 = src任意ブロック.単位体積重量_湿潤
                dest任意ブロック.単位体積重量_水中 = src任意ブロック.単位体積重量_水中
                dest任意ブロック.ブロック配置基準_X = src任意ブロック.ブロック配置基準_X
                dest任意ブロック.ブロック配置基準_Y = src任意ブロック.ブロック配置基準_Y
                dest任意ブロック.ブロック配置基準_Z = src任意ブロック.ブロック配置基準_Z
                dest任意ブロック.色設定 = src任意ブロック.色設定
                dest任意ブロック.形状設定_延長 = src任意ブロック.形状設定_延長
                ' A Nothing point list stays unassigned on the copy, and an empty one becomes a
                ' new empty array, the same way as the outer block array.
                If src任意ブロック.形状設定_構成点 IsNot Nothing Then
                    Dim d任意ブロック構成点 As 三次元形状任意ブロック形状設定_構成点()
                    ReDim d任意ブロック構成点(src任意ブロック.形状設定_構成点.Length - 1)
                    For j = 0 To src任意ブロック.形状設定_構成点.Length - 1
                        Dim src任意ブロック構成点 As 三次元形状任意ブロック形状設定_構成点 = src任意ブロック.形状設定_構成点(j)
                        Dim dest任意ブロック構成点 As New 三次元形状任意ブロック形状設定_構成点
                        dest任意ブロック構成点.X = src任意ブロック構成点.X
                        dest任意ブロック構成点.Y = src任意ブロック構成点.Y
                        ' Only X and Y are copied for each point, so a point has two coordinates
                        ' here.
                        d任意ブロック構成点(j) = dest任意ブロック構成点
                    Next
                    dest任意ブロック.形状設定_構成点 = d任意ブロック構成点
                End If
                ' Elements keep their source positions, which matters because IsSame陸閘 compares
                ' the arrays index by index.
                d任意ブロック形状(i) = dest任意ブロック
            Next
            dest.任意ブロック形状情報 = d任意ブロック形状
        End If
        ' Returns a separate object; src is not modified.
        Return dest
    End Function
    ''' <summary>
    ''' 同じかどうかを等号の値を使わずに判定
    ''' 陸閘版
    ''' </summary>
    ''' <param name="data1"></param>
    ''' <param name="data2"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsSame陸閘(ByVal data1 As WindowsApplication1.三次元形状, ByVal data2 As WindowsApplication1.三次元形状) As Boolean
        ' Two Nothing arguments also give False, so the function never reports a missing object as
        ' equal to another missing one.
        If data1 Is Nothing OrElse data2 Is Nothing Then
            Return False
        End If
        ' Checks run in a fixed order and stop at the first difference, so False says nothing
        ' about which member differed.
        If data1.形状設定方法 <> data2.形状設定方法 Then
            Return False
        End If
        If data1.形状入力方法 <> data2.形状入力方法 Then
            Return False
        End If
        Dim d陸閘形状情報1 As WindowsApplication1.三次元形状陸閘形状情報 = data1.陸閘形状情報
        Dim d陸閘形状情報2 As WindowsApplication1.三次元形状陸閘形状情報 = data2.陸閘形状情報
        ' Unlike the block arrays, a missing 陸閘形状情報 or missing part on either side counts as a
        ' difference, even when both sides lack it.
        If d陸閘形状情報1 Is Nothing OrElse d陸閘形状情報2 Is Nothing Then
            Return False
        End If
        If d陸閘形状情報1.戸当り右 Is Nothing OrElse d陸閘形状情報2.戸当り右 Is Nothing Then
            Return False
        End If
        Dim sd戸当り右 As WindowsApplication1.三次元形状陸閘形状情報戸当り右 = d陸閘形状情報1.戸当り右
        If sd戸当り右.名称 <> d陸閘形状情報2.戸当り右.名称 Then
            Return False
        End If
        If sd戸当り右.単位体積重量_飽和 <> d陸閘形状情報2.戸当り右.単位体積重量_飽和 Then
            Return False
        End If
        If sd戸当り右.単位体積重量_湿潤 <> d陸閘形状情報2.戸当り右.単位体積重量_湿潤 Then
            Return False
        End If
        If sd戸当り右.単位体積重量_水中 <> d陸閘形状情報2.戸当り右.単位体積重量_水中 Then
            Return False
        End If
        If sd戸当り右.ブロック配置基準_X <> d陸閘形状情報2.戸当り右.ブロック配置基準_X Then
            Return False
        End If
        If sd戸当り右.ブロック配置基準_Y <> d陸閘形状情報2.戸当り右.ブロック配置基準_Y Then
            Return False
        End If
        If sd戸当り右.ブロック配置基準_Z <> d陸閘形状情報2.戸当り右.ブロック配置基準_Z Then
            Return False
        End If
        If sd戸当り右.色設定 <> d陸閘形状情報2.戸当り右.色設定 Then
            Return False
        End If
        If sd戸当り右.形状設定_天端幅 <> d陸閘形状情報2.戸当り右.形状設定_天端幅 Then
            Return False
        End If
        If sd戸当り右.形状設定_下端幅 <> d陸閘形状情報2.戸当り右.形状設定_下端幅 Then
            Return False
        End If
        If sd戸当り右.形状設定_高さ <> d陸閘形状情報2.戸当り右.形状設定_高さ Then
            Return False
        End If
        If sd戸当り右.形状設定_延長 <> d陸閘形状情報2.戸当り右.形状設定_延長 Then
            Return False
        End If
        sd戸当り右 = Nothing

        ' The left part is compared like the right one, plus 同一設定.
        If d陸閘形状情報1.戸当り左 Is Nothing OrElse d陸閘形状情報2.戸当り左 Is Nothing Then
            Return False
        End If
        Dim sd戸当り左 As WindowsApplication1.三次元形状陸閘形状情報戸当り左 = d陸閘形状情報1.戸当り左
        If sd戸当り左.名称 <> d陸閘形状情報2.戸当り左.名称 Then
            Return False
        End If
        If sd戸当り左.単位体積重量_飽和 <> d陸閘形状情報2.戸当り左.単位体積重量_飽和 Then
            Return False
        End If
        If sd戸当り左.単位体積重量_湿潤 <> d陸閘形状情報2.戸当り左.単位体積重量_湿潤 Then
            Return False
        End If
        If sd戸当り左.単位体積重量_水中 <> d陸閘形状情報2.戸当り左.単位体積重量_水中 Then
            Return False
        End If
        If sd戸当り左.ブロック配置基準_X <> d陸閘形状情報2.戸当り左.ブロック配置基準_X Then
            Return False
        End If
        If sd戸当り左.ブロック配置基準_Y <> d陸閘形状情報2.戸当り左.ブロック配置基準_Y Then
            Return False
        End If
        If sd戸当り左.ブロック配置基準_Z <> d陸閘形状情報2.戸当り左.ブロック配置基準_Z Then
            Return False
        End If
        If sd戸当り左.色設定 <> d陸閘形状情報2.戸当り左.色設定 Then
            Return False
        End If
        If sd戸当り左.形状設定_天端幅 <> d陸閘形状情報2.戸当り左.形状設定_天端幅 Then
            Return False
        End If
        If sd戸当り左.形状設定_下端幅 <> d陸閘形状情報2.戸当り左.形状設定_下端幅 Then
            Return False
        End If
        If sd戸当り左.形状設定_高さ <> d陸閘形状情報2.戸当り左.形状設定_高さ Then
            Return False
        End If
        If sd戸当り左.形状設定_延長 <> d陸閘形状情報2.戸当り左.形状設定_延長 Then
            Return False
        End If
        ' Only the left part has this member, matching Copy三次元形状.
        If sd戸当り左.同一設定 <> d陸閘形状情報2.戸当り左.同一設定 Then
            Return False
        End If
        sd戸当り左 = Nothing

        If d陸閘形状情報1.底版開口部 Is Nothing OrElse d陸閘形状情報2.底版開口部 Is Nothing Then
            Return False
        End If
        Dim sd底版開口部 As WindowsApplication1.三次元形状陸閘形状情報底版開口部 = d陸閘形状情報1.底版開口部
        If sd底版開口部.名称 <> d陸閘形状情報2.底版開口部.名称 Then
            Return False
        End If
        If sd底版開口部.単位体積重量_飽和 <> d陸閘形状情報2.底版開口部.単位体積重量_飽和 Then
            Return False
        End If
        If sd底版開口部.単位体積重量_湿潤 <> d陸閘形状情報2.底版開口部.単位体積重量_湿潤 Then
            Return False
        End If
        If sd底版開口部.単位体積重量_水中 <> d陸閘形状情報2.底版開口部.単位体積重量_水中 Then
            Return False
        End If
        If sd底版開口部.ブロック配置基準_X <> d陸閘形状情報2.底版開口部.ブロック配置基準_X Then
            Return False
        End If
        If sd底版開口部.ブロック配置基準_Y <> d陸閘形状情報2.底版開口部.ブロック配置基準_Y Then
            Return False
        End If
        If sd底版開口部.ブロック配置基準_Z <> d陸閘形状情報2.底版開口部.ブロック配置基準_Z Then
            Return False
        End If
        If sd底版開口部.色設定 <> d陸閘形状情報2.底版開口部.色設定 Then
            Return False
        End If
        If sd底版開口部.形状設定_幅 <> d陸閘形状情報2.底版開口部.形状設定_幅 Then
            Return False
        End If
        If sd底版開口部.形状設定_高さ <> d陸閘形状情報2.底版開口部.形状設定_高さ Then
            Return False
        End If
        If sd底版開口部.形状設定_延長 <> d陸閘形状情報2.底版開口部.形状設定_延長 Then
            Return False
        End If
        sd底版開口部 = Nothing

        If d陸閘形状情報1.底版格納部 Is Nothing OrElse d陸閘形状情報2.底版格納部 Is Nothing Then
            Return False
        End If
        Dim sd底版格納部 As WindowsApplication1.三次元形状陸閘形状情報底版格納部 = d陸閘形状情報1.底版格納部
        If sd底版格納部.名称 <> d陸閘形状情報2.底版格納部.名称 Then
            Return False
        End If
        If sd底版格納部.単位体積重量_飽和 <> d陸閘形状情報2.底版格納部.単位体積重量_飽和 Then
            Return False
        End If
        If sd底版格納部.単位体積重量_湿潤 <> d陸閘形状情報2.底版格納部.単位体積重量_湿潤 Then
            Return False
        End If
        If sd底版格納部.単位体積重量_水中 <> d陸閘形状情報2.底版格納部.単位体積重量_水中 Then
            Return False
        End If
        If sd底版格納部.ブロック配置基準_X <> d陸閘形状情報2.底版格納部.ブロック配置基準_X Then
            Return False
        End If
        If sd底版格納部.ブロック配置基準_Y <> d陸閘形状情報2.底版格納部.ブロック配置基準_Y Then
            Return False
        End If
        If sd底版格納部.ブロック配置基準_Z <> d陸閘形状情報2.底版格納部.ブロック配置基準_Z Then
            Return False
        End If
        If sd底版格納部.色設定 <> d陸閘形状情報2.底版格納部.色設定 Then
            Return False
        End If
        If sd底版格納部.形状設定_幅 <> d陸閘形状情報2.底版格納部.形状設定_幅 Then
            Return False
        End If
        If sd底版格納部.形状設定_高さ <> d陸閘形状情報2.底版格納部.形状設定_高さ Then
            Return False
        End If
        If sd底版格納部.形状設定_延長 <> d陸閘形状情報2.底版格納部.形状設定_延長 Then
            Return False
        End If
        sd底版格納部 = Nothing

        Dim d任意ブロック形状1 As 三次元形状任意ブロック() = data1.任意ブロック形状情報
        Dim d任意ブロック形状2 As 三次元形状任意ブロック() = data2.任意ブロック形状情報
        ' The arrays are treated differently from the four parts: both Nothing counts as equal,
        ' and only a mismatch (one Nothing, one not) returns False.
        If (d任意ブロック形状1 Is Nothing) <> (d任意ブロック形状2 Is Nothing) Then
            Return False
        End If
        If d任意ブロック形状1 IsNot Nothing Then
            ' With matching lengths the loop below may index both arrays safely; a length of 0 on
            ' both sides skips the loop and counts as equal.
            If d任意ブロック形状1.Length <> d任意ブロック形状2.Length Then
                Return False
            End If
            ' Comparison is by position, so the same blocks in a different order count as
            ' different. Each element on both sides must be non-Nothing.
            For i = 0 To d任意ブロック形状1.Length - 1
                Dim src任意ブロック As WindowsApplication1.三次元形状任意ブロック = d任意ブロック形状1(i)
                Dim dest任意ブロック As WindowsApplication1.三次元形状任意ブロック = d任意ブロック形状2(i)
                If src任意ブロック.名称 <> dest任意ブロック.名称 Then
                    Return False
                End If
                If src任意ブロック.ブロック種別 <> dest任意ブロック.ブロック種別 Then
                    Return False
                End If
                If src任意ブロック.単位体積重量_飽和 <> dest任意ブロック.単位体積重量_飽和 Then
                    Return False
                End If
                If src任意ブロック.単位体積重量_湿潤 <> dest任意ブロック.単位体積重量_湿潤 Then
                    Return False
                End If
                If src任意ブロック.単位体積重量_水中 <> dest任意ブロック.単位体積重量_水中 Then
                    Return False
                End If
                If src任意ブロック.ブロック配置基準_X <> dest任意ブロック.ブロック配置基準_X Then
                    Return False
                End If
                If src任意ブロック.ブロック配置基準_Y <> dest任意ブロック.ブロック配置基準_Y Then
                    Return False
                End If
                If src任意ブロック.ブロック配置基準_Z <> dest任意ブロック.ブロック配置基準_Z Then
                    Return False
                End If
                If src任意ブロック.色設定 <> dest任意ブロック.色設定 Then
                    Return False
                End If
                If src任意ブロック.形状設定_延長 <> dest任意ブロック.形状設定_延長 Then
                    Return False
                End If
                Dim src構成点 As 三次元形状任意ブロック形状設定_構成点() = src任意ブロック.形状設定_構成点
                Dim dest構成点 As 三次元形状任意ブロック形状設定_構成点() = dest任意ブロック.形状設定_構成点
                ' Point lists follow the same rule as the block arrays: both Nothing is equal, and
                ' one Nothing is a difference.
                If (src構成点 Is Nothing) <> (dest構成点 Is Nothing) Then
                    Return False
                End If
                If src構成点 IsNot Nothing Then
                    If src構成点.Length <> dest構成点.Length Then
                        Return False
                    End If
                    ' For example, lists [(0,0),(1,2)] and [(0,0),(1,3)] pass j=0, then fail on Y
                    ' at j=1 and return False.
                    For j = 0 To src構成点.Length - 1
                        If src構成点(j).X <> dest構成点(j).X Then
                            Return False
                        End If
                        If src構成点(j).Y <> dest構成点(j).Y Then
                            Return False
                        End If
                    Next
                End If
            Next
        End If
        ' Reached only when every checked member matched, so a result of True also means that all
        ' the nested parts were present on both sides.
        Return True
    End Function
End Module
