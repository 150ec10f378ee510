Imports GalveTor.Share

''' <summary>
''' テスト共通: 呼び出し側と同じ手順でマスタ（Wire.mdb, PowerLine.mdb, KinsenSekou.mdb）を読み込み、
''' フォームのコントロールを操作します。
''' </summary>
Friend Module DialogTestKit

    ''' <summary>
    ''' 003 のビルドが SQL から作った PLCDATA/*.mdb（GT_OUT の下、または 003 の bin の下）を一時フォルダーへ写し
    ''' （出荷データには書き込みません）、そこを TALRITEC のデータフォルダーとしてマスタを AppSet と
    ''' AppProperty.StDMInfo に読み込みます。pDir を渡すとそのフォルダーから読み直します。
    ''' </summary>
    Friend Function LoadMasters(Optional ByVal pDir As String = Nothing) As String
        ' When pDir is given, no copy is made and the masters are read again from that folder, for
        ' example to see data saved earlier.
        Dim dir As String = pDir
        If dir Is Nothing Then
            Dim bin As String = NUnit.Framework.TestContext.CurrentContext.TestDirectory
            ' Two relative locations under the test folder are tried in order. First throws if
            ' neither folder exists.
            Dim source As String = {"../../GalveTorTALRITEC/Debug/PLCDATA", "../../../../003_GalveTorTALRITEC/src/bin/Debug/PLCDATA"} _
                .Select(Function(p) IO.Path.GetFullPath(IO.Path.Combine(bin, p))).First(Function(p) IO.Directory.Exists(p))
            ' The folder name ends with a slash because file paths below are built by joining
            ' strings directly, and the same string is given as the data folder.
            dir = IO.Path.Combine(IO.Path.GetTempPath(), "GalveTorCyriLinTests_" & Guid.NewGuid().ToString("N")) & "/"
            IO.Directory.CreateDirectory(dir)
            For Each mdb As String In IO.Directory.GetFiles(source, "*.mdb")
                IO.File.Copy(mdb, dir & IO.Path.GetFileName(mdb))
            Next
        End If
        ' The folder path is added after the Jet provider prefix to form the connection string.
        ' All three master flags are True, so every master is loaded.
        Dim ok As Boolean = ShareMethods.TALRITECDataSetInitialize("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=", dir, dir, Business.AppSet,
                                                                    "Jet OLEDB:Database Password=", pKinsen:=True, pWire:=True, pPowerLine:=True)
        ' The run stops here when initialization reports failure, before any dialog works with
        ' missing masters.
        NUnit.Framework.Assert.That(ok, NUnit.Framework.Is.True)
        ' The folder is returned so that callers can reload from it or change its files.
        Return dir
    End Function

    ''' <summary>フォームの中のコントロールを名前で探します。</summary>
    Friend Function Find(Of T As Control)(ByVal pForm As Control, ByVal pName As String) As T
        ' This takes the first match found at any depth. It throws if no control has that name,
        ' and the cast fails if the control is not of type T.
        Return CType(pForm.Controls.Find(pName, True)(0), T)
    End Function

    ''' <summary>ボタンを押します。</summary>
    Friend Sub Click(ByVal pForm As Control, ByVal pName As String)
        Find(Of Button)(pForm, pName).PerformClick()
    End Sub

    ''' <summary>行のセルに値を入れ、グリッドが行を離れるときと同じく行の編集を確定します。</summary>
    Friend Sub SetCells(ByVal pRow As GrapeCity.Win.MultiRow.Row, ByVal ParamArray pNameValues() As Object)
        ' The arguments come as pairs of cell name and value, so an odd count makes i + 1 run past
        ' the end and throw.
        For i As Integer = 0 To pNameValues.Length - 1 Step 2
            pRow.Cells(CStr(pNameValues(i))).Value = pNameValues(i + 1)
        Next
        ' EndEdit writes the pending edit to the bound DataRow, so that checks and saves that read
        ' the table see the new values.
        CType(pRow.DataBoundItem, DataRowView).EndEdit()
    End Sub

End Module
