''' <summary>
''' シフトJISの一部正しく保存できない文字を検査したい場合にIMultiRowControlに実装する.
''' </summary>
''' <remarks></remarks>
Public Interface INonShiftJISManaged
  ''' <summary>
  ''' Flag for the Shift-JIS character check. The interface itself holds no logic.
  ''' </summary>
  Property IsNonShiftJISCharRemove As Boolean
End Interface
