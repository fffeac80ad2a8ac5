''' <summary>
''' One TbIndukSpt row: A1..A75 as Attribute1..Attribute75, and Fg_Pph.
''' </summary>
Public Class IndukSpt
    Inherits AttributeData

    ''' <summary>
    ''' Keep the AttributeN names: Data(i) and setData(i) build the property name from i, so a
    ''' renamed or missing number fails at run time. A DBNull column arrives here as "".
    ''' </summary>
    Property Attribute1 As String = ""
    Property Attribute2 As String = ""
    ''' <summary>
    ''' The 1770 S print pads this to 22 boxes as the occupation, and Attribute4 fills the 6 KLU
    ''' boxes.
    ''' </summary>
    Property Attribute3 As String = ""
    Property Attribute4 As String = ""
    ''' <summary>
    ''' Attributes 5 and 6 are split on "-" into area code and number when printed.
    ''' </summary>
    Property Attribute5 As String = ""
    Property Attribute6 As String = ""
    ''' <summary>
    ''' Attributes 7 to 10 are Double, but the print treats any non-zero value as a marked status
    ''' box.
    ''' </summary>
    Property Attribute7 As Double = 0
    Property Attribute8 As Double = 0
    Property Attribute9 As Double = 0
    Property Attribute10 As Double = 0
    Property Attribute11 As String = ""
    Property Attribute12 As Double = 0
    Property Attribute13 As Double = 0
    Property Attribute14 As Double = 0
    Property Attribute15 As Double = 0
    Property Attribute16 As Double = 0
    Property Attribute17 As Double = 0
    Property Attribute18 As Double = 0
    Property Attribute19 As Double = 0
    Property Attribute20 As Double = 0
    ''' <summary>
    ''' Attributes 21, 23 and 25 are flags checked in that order, and only the first one set has its
    ''' partner 22, 24 or 26 printed.
    ''' </summary>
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
    ''' Holds the payment date as text, and its slashes are stripped before printing.
    ''' </summary>
    Property Attribute41 As String = ""
    Property Attribute42 As Double = 0
    Property Attribute43 As Double = 0
    Property Attribute44 As Double = 0
    Property Attribute45 As Double = 0
    Property Attribute46 As Double = 0
    Property Attribute47 As Double = 0
    Property Attribute48 As Double = 0
    Property Attribute49 As Double = 0
    Property Attribute50 As Double = 0
    Property Attribute51 As Double = 0
    Property Attribute52 As Double = 0
    Property Attribute53 As Double = 0
    Property Attribute54 As Double = 0
    Property Attribute55 As Double = 0
    Property Attribute56 As Double = 0
    Property Attribute57 As String = ""
    Property Attribute58 As Double = 0
    Property Attribute59 As Double = 0
    Property Attribute60 As String = ""
    Property Attribute61 As Double = 0
    Property Attribute62 As Double = 0
    Property Attribute63 As Double = 0
    Property Attribute64 As Double = 0
    Property Attribute65 As String = ""
    ''' <summary>
    ''' Non-zero marks the taxpayer box and zero marks the proxy box.
    ''' </summary>
    Property Attribute66 As Double = 0
    Property Attribute67 As Double = 0
    ''' <summary>
    ''' Attributes 68 to 70 are the signing date (split on "/"), the signer's name and the signer's
    ''' NPWP.
    ''' </summary>
    Property Attribute68 As String = ""
    Property Attribute69 As String = ""
    Property Attribute70 As String = ""
    Property Attribute71 As Double = 0
    Property Attribute72 As Double = 0
    Property Attribute73 As Double = 0
    Property Attribute74 As Double = 0
    Property Attribute75 As Double = 0
    ''' <summary>
    ''' FgPph falls outside the AttributeN pattern, so Data and setData never reach it.
    ''' </summary>
    Property FgPph As Char = "0"c

End Class
