Namespace Global.WGL_Dll
    ''' <summary>
    ''' Fits a lactation curve to test-day data: X holds days in milk, Y milk per day. Model "Bot"
    ''' is c(0)·e^(−c(3)·t)·(1 − e^((c(2) − t)/c(1))/2) as MainModule.MilkBot evaluates it (scale,
    ''' ramp, offset, decay); model "Wood" is c(0)·t^c(1)·e^(−c(2)·t) as DailyMilk evaluates it.
    ''' X and Y start with 14 entries because parities() and LactChart use them before any fit.
    ''' </summary>
    Public Module LactFit
        Public X(13) As Double
        Public Y(13) As Double
        Public Model As String
        ' The derivatives are always taken by forward differences; callers set this flag.
        Public Deriv_Approx As Boolean

        Private Function Curve(ByVal t As Double, ByVal c() As Double) As Double
            If Model = "Wood" Then Return c(0) * t ^ c(1) * Math.Exp(-c(2) * t)
            Return c(0) * Math.Exp(-c(3) * t) * (1 - Math.Exp((c(2) - t) / c(1)) / 2)
        End Function

        Private Function SumSq(ByVal X() As Double, ByVal Y() As Double, ByVal c() As Double) As Double
            Dim s As Double = 0
            For i As Integer = 0 To UBound(X)
                s += (Y(i) - Curve(X(i), c)) ^ 2
            Next
            Return s
        End Function

        ''' <summary>
        ''' Levenberg-Marquardt: c comes in as the starting values and goes out fitted, minF is the
        ''' residual sum of squares and iter the iterations used; iter = maxFun means no convergence.
        ''' </summary>
        Public Sub LMNoLinearFit(ByVal X() As Double, ByVal Y() As Double, ByRef c() As Double, ByRef minF As Double, ByRef iter As Long, ByVal maxFun As Long)
            Dim n As Integer = UBound(c), m As Integer = UBound(X)
            Dim J(m, n), r(m), A(n, n + 1), trial(n) As Double
            Dim lambda As Double = 0.001
            Dim newJ As Boolean = True
            minF = SumSq(X, Y, c)
            For iter = 1 To maxFun
                If newJ Then
                    For i As Integer = 0 To m
                        Dim f0 As Double = Curve(X(i), c)
                        r(i) = Y(i) - f0
                        For k As Integer = 0 To n
                            Dim ck As Double = c(k), h As Double = 0.000001 * (Math.Abs(ck) + 0.000001)
                            c(k) = ck + h
                            J(i, k) = (Curve(X(i), c) - f0) / h
                            c(k) = ck
                        Next
                    Next
                End If
                ' Normal equations (JᵀJ + lambda·diag(JᵀJ))·d = Jᵀr as an augmented matrix
                For p As Integer = 0 To n
                    For q As Integer = 0 To n + 1
                        A(p, q) = 0
                        For i As Integer = 0 To m
                            A(p, q) += J(i, p) * If(q > n, r(i), J(i, q))
                        Next
                    Next
                    A(p, p) *= 1 + lambda
                Next
                ' Gaussian elimination with partial pivoting, then back substitution into trial
                For p As Integer = 0 To n
                    Dim piv As Integer = p
                    For q As Integer = p + 1 To n
                        If Math.Abs(A(q, p)) > Math.Abs(A(piv, p)) Then piv = q
                    Next
                    For q As Integer = p To n + 1
                        Dim t As Double = A(p, q) : A(p, q) = A(piv, q) : A(piv, q) = t
                    Next
                    For q As Integer = p + 1 To n
                        Dim f As Double = A(q, p) / A(p, p)
                        For s As Integer = p To n + 1
                            A(q, s) -= f * A(p, s)
                        Next
                    Next
                Next
                For p As Integer = n To 0 Step -1
                    Dim d As Double = A(p, n + 1)
                    For q As Integer = p + 1 To n
                        d -= A(p, q) * (trial(q) - c(q))
                    Next
                    trial(p) = c(p) + d / A(p, p)
                Next
                Dim fNew As Double = SumSq(X, Y, trial)
                newJ = fNew < minF
                If newJ Then
                    Dim done As Boolean = minF - fNew <= 0.0000000001 * minF
                    Array.Copy(trial, c, n + 1)
                    minF = fNew
                    lambda /= 10
                    If done Then Exit Sub
                Else
                    ' No step lowers minF any more: c is at the minimum
                    lambda *= 10
                    If lambda > 10000000000.0 Then Exit Sub
                End If
            Next
            iter = maxFun
        End Sub
    End Module
End Namespace
