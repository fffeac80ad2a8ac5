Namespace Global.DataTemplate
''' <summary>
''' One attachment row of a return; IdSpt links it to its header.
''' </summary>
Public Class LampiranSpt
    Inherits AttributeData
    ''' <summary>
    ''' -1 until a row is read.
    ''' </summary>
    Property Id As Integer = -1
    ''' <summary>
    ''' Kept as a String, matching the idSpt arguments that the data-access class binds against
    ''' TbHeaderSpt.IdSpt when it saves or reads attachment rows.
    ''' </summary>
    Property IdSpt As String
    ''' <summary>
    ''' The lookups filter on this form id together with either the header key or the year and
    ''' revision.
    ''' </summary>
    Property IdFormulir As Integer
    Property NamaFormulir As String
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
    Property Attribute12 As Double = 0
    Property Attribute13 As Double = 0
    Property Attribute14 As Double = 0
    Property Attribute15 As Double = 0
    Property Attribute16 As Double = 0
    Property Attribute17 As Double = 0
    Property Attribute18 As Double = 0
    Property Attribute19 As Double = 0
    Property Attribute20 As Double = 0
    Property Attribute21 As Double = 0
    Property Attribute22 As Double = 0
    Property Attribute23 As Double = 0
    Property Attribute24 As Double = 0
    Property Attribute25 As Double = 0
    Property Attribute26 As Double = 0
    Property Attribute27 As Double = 0
    Property Attribute28 As Double = 0
    Property Attribute29 As Double = 0
    Property Attribute30 As Double = 0
    Property Attribute31 As Double = 0
    Property Attribute32 As Double = 0
    Property Attribute33 As Double = 0
    Property Attribute34 As Double = 0
    Property Attribute35 As Double = 0
    Property Attribute36 As Double = 0
    Property Attribute37 As Double = 0
    Property Attribute38 As Double = 0
    Property Attribute39 As Double = 0
    Property Attribute40 As Double = 0
    ''' <summary>
    ''' The read loops also stop at 41, so a new column needs a property here, a parameter in both
    ''' writes and a wider loop.
    ''' </summary>
    Property Attribute41 As Double = 0

End Class
End Namespace
