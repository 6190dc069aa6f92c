Partial Public Class Form51
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Holds values as public fields with no checks, so callers set and read each one directly.
   ''' </summary>
   Public Class DividerSet
      Public PDindex As Byte
      ''' <summary>
      ''' Bound 4 gives five elements, indexed 0 through 4.
      ''' </summary>
      Public MDindex(4) As UInt32
      Public N As UInt32
      Public R As UInt32
      Public Fvco As Decimal
      Public maxFoutErrorRatio As Decimal
      Public errMsg As String

      Public Sub New()
         PDindex = 0
         ' errMsg starts empty rather than Nothing, while the other fields keep their zero
         ' defaults.
         errMsg = ""
      End Sub
   End Class

End Class
