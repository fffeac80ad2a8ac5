Imports System.Globalization

Friend Module Utility

    ''' <summary>
    ''' The return database; the start sets it, Compact may point it at another file.
    ''' </summary>
    Friend ACCESS_FILE_PATH As String
    Friend PROFILE_WP As DataTemplate.ProfileWajibPajak
    ''' <summary>
    ''' The open return, Nothing while none is open.
    ''' </summary>
    Friend SESSION_SPT As ClassSessionSPT

    Friend Enum JenisSPT
        SPT17700115 = 0
        SPT1770S0115 = 1
    End Enum

    Friend Sub ShowError(ByVal ex As Exception)
        MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
    Friend Sub ShowWarning(ByVal msg As String)
        MessageBox.Show(msg, "Peringatan", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub
    Friend Sub ShowInfo(ByVal msg As String)
        MessageBox.Show(msg, "Informasi", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Friend Function ShowConfirmYesNo(ByVal msg As String) As DialogResult
        Return MessageBox.Show(msg, "Konfirmasi", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
    End Function

    ''' <summary>
    ''' Lets digits, control keys and Enter through, and a minus sign or the decimal separator
    ''' where they are allowed.
    ''' </summary>
    Friend Sub NumberOnly(ByVal e As KeyPressEventArgs, Optional ByVal minus As Boolean = False, Optional ByVal desimal As Boolean = False)
        If Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) Then Return
        If minus AndAlso e.KeyChar = "-"c Then Return
        If desimal AndAlso e.KeyChar = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then Return
        e.Handled = True
    End Sub

    ''' <summary>
    ''' A number, or text that this function formatted, with thousands separators; "", Nothing and
    ''' DBNull give "0".
    ''' </summary>
    Friend Function FormatRupiah(ByVal value As Object, Optional ByVal desimal As Boolean = False) As String
        Return FormatPlainNumber(value, desimal).ToString(If(desimal, "#,##0.00", "#,##0"))
    End Function

    ''' <summary>
    ''' The number in text that FormatRupiah made, or in plain digits; "" gives 0.
    ''' </summary>
    Friend Function FormatPlainNumber(ByVal value As Object, Optional ByVal desimal As Boolean = False) As Double
        Dim n As Double
        If IsDBNull(value) OrElse value Is Nothing OrElse value.ToString.Trim = "" Then
            n = 0
        ElseIf TypeOf value Is String Then
            n = Double.Parse(value, NumberStyles.Number)
        Else
            n = CDbl(value)
        End If
        Return If(desimal, n, Math.Round(n))
    End Function

    ''' <summary>
    ''' Down to whole thousands: 12,345,678 gives 12,345,000.
    ''' </summary>
    Friend Function RibuanPenuh(ByVal value As Double) As Double
        Return Math.Floor(value / 1000) * 1000
    End Function

    ''' <summary>
    ''' PPh on the taxable income (in whole thousands) by the progressive brackets; Tarif is in
    ''' percent.
    ''' </summary>
    Friend Function HitungPPh29(ByVal pkp As Double, ByVal lapisan As List(Of Tarif)) As Double
        Dim pph As Double = 0
        pkp = RibuanPenuh(pkp)
        For Each l As Tarif In lapisan
            If pkp > l.BatasBawah Then pph += (Math.Min(pkp, l.BatasAtas) - l.BatasBawah) * l.Tarif / 100
        Next
        Return pph
    End Function

    ''' <summary>
    ''' 15 digits as 99.999.999.9-999.999; other text is left as it is.
    ''' </summary>
    Friend Function FormatNpwp(ByVal npwp As String) As String
        If npwp Is Nothing OrElse npwp.Length <> 15 Then Return npwp
        Return npwp.Substring(0, 2) & "." & npwp.Substring(2, 3) & "." & npwp.Substring(5, 3) & "." & npwp.Substring(8, 1) & "-" & npwp.Substring(9, 3) & "." & npwp.Substring(12, 3)
    End Function

    Friend Function RemoveFormatNpwp(ByVal npwp As String) As String
        Return npwp.Replace(".", "").Replace("-", "")
    End Function

    ''' <summary>
    ''' 1 gives "Januari", 12 "Desember".
    ''' </summary>
    Friend Function ToMonthString(ByVal month As Integer) As String
        Return CultureInfo.GetCultureInfo("id-ID").DateTimeFormat.GetMonthName(month)
    End Function

End Module
