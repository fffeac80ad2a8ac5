''' <summary>
''' One TbLampiranKkp row: A1..A11 as Attribute1..Attribute11.
''' </summary>
Public Class LampiranKkp
    Inherits AttributeData

    ''' <summary>
    ''' All eleven columns are Double, so setData turns a DBNull into 0, and a non-numeric value
    ''' makes Convert.ChangeType throw.
    ''' </summary>
    Property Attribute1 As Double = 0
    Property Attribute2 As Double = 0
    Property Attribute3 As Double = 0
    Property Attribute4 As Double = 0
    Property Attribute5 As Double = 0
    Property Attribute6 As Double = 0
    Property Attribute7 As Double = 0
    Property Attribute8 As Double = 0
    Property Attribute9 As Double = 0
    Property Attribute10 As Double = 0
    Property Attribute11 As Double = 0

End Class
