Public Enum UserStyle
  ''' <summary>
  ''' Listed first, Right has value 0, so an unset UserStyle is Right.
  ''' </summary>
  Right
  Left
End Enum
