Public Structure realnum

    Private val As Double       'The value itself
    Public validfr As Boolean   'True when the value is held as an exact fraction num/den

    ''' <summary>
    ''' Every value assigned goes through Number.findfract, and where a fraction is found the value
    ''' becomes num/den, so rounding noise is dropped. For example 0.1+0.2 gives 3/10, and a value
    ''' within 5e-16 of a whole number becomes that number. findfract throws for infinities and
    ''' values beyond the Long range, so those keep validfr False.
    ''' </summary>
    Public Shared Widening Operator CType(ByVal x As Double) As realnum
        Dim r As realnum
        Dim num, den As Long
        r.val = x
        If Math.Abs(x) < Long.MaxValue Then
            Number.findfract(x, r.validfr, num, den)
            If r.validfr Then r.val = num / den
        End If
        Return r
    End Operator

    Public Shared Widening Operator CType(ByVal x As realnum) As Double
        Return x.val
    End Operator

    Public Shared Narrowing Operator CType(ByVal x As realnum) As String
        Return x.val.ToString()
    End Operator

    Public Shared Operator +(ByVal a As realnum, ByVal b As realnum) As realnum
        Return a.val + b.val
    End Operator

    Public Shared Operator -(ByVal a As realnum, ByVal b As realnum) As realnum
        Return a.val - b.val
    End Operator

    Public Shared Operator -(ByVal a As realnum) As realnum
        Return -a.val
    End Operator

    Public Shared Operator *(ByVal a As realnum, ByVal b As realnum) As realnum
        Return a.val * b.val
    End Operator

    Public Shared Operator /(ByVal a As realnum, ByVal b As realnum) As realnum
        Return a.val / b.val
    End Operator

    Public Shared Operator ^(ByVal a As realnum, ByVal b As realnum) As realnum
        Return a.val ^ b.val
    End Operator

    Public Shared Operator Mod(ByVal a As realnum, ByVal b As realnum) As realnum
        Return a.val Mod b.val
    End Operator

    Public Shared Operator =(ByVal a As realnum, ByVal b As Double) As Boolean
        Return a.val = b
    End Operator

    Public Shared Operator <>(ByVal a As realnum, ByVal b As Double) As Boolean
        Return a.val <> b
    End Operator

    Public Shared Operator <(ByVal a As realnum, ByVal b As Double) As Boolean
        Return a.val < b
    End Operator

    Public Shared Operator >(ByVal a As realnum, ByVal b As Double) As Boolean
        Return a.val > b
    End Operator

    Public Function fw() As String
        ' Round-trip form in the invariant culture, so fr reads back the same value.
        Return val.ToString("R", Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Sub fr(ByRef s As String)
        ' Read the way an assignment does, so validfr is found again.
        Dim r As realnum = Double.Parse(s, Globalization.CultureInfo.InvariantCulture)
        val = r.val
        validfr = r.validfr
    End Sub

End Structure
