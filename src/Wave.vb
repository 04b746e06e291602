' Computes linear wave properties and the peak wave force on a structure of diameter dia. Newton
' solves the dispersion relation and stores kd, L, C, Cg and k in public fields. Force takes kd
' and k as arguments and calls Get_BJN and Get_BYN for the Bessel values it needs. Those two
' routines return nothing directly: each writes its result to the shared field bjn or byn, which
' the caller must copy before the next call overwrites it. Input errors only set mess, which is
' never cleared here.
Imports System.Numerics
Imports System.Math

Public Class Wave
    Public mess As String
    ''' <summary>
    ''' bjn and byn are the outputs of the Bessel routines; bj0 to by2 keep copies made by Force; d
    ''' through Cg are filled by Newton.
    ''' </summary>
    Public bj0, by0, bj1, bj2, by2, bjn, byn, d, H, T, kd, L, k, C, Cg As Double
    ''' <summary>
    ''' Each peak is reset to 0 on every Force call, so it stays 0 if all sampled values are
    ''' negative.
    ''' </summary>
    Public Fmax As Double 'maximum
    Public FDmax As Double 'maximum
    Public FImax As Double 'maximum

    Public Sub Force(H As Double, T As Double, dia As Double, kd As Double, k As Double, Zdiv As Double, Tdiv As Double, Cm As Double)
        Dim Ftheta As Complex
        Dim FDrag As Complex
        Dim FInert As Double
        Dim Fr, FDr, tt As Double
        Dim i As Complex = Complex.ImaginaryOne
        Dim rho As Double = 10.1 / 9.81
        Dim w As Double = 2 * Math.PI / T
        Dim kr As Double = k * dia / 2
        Dim cb As Double = Tanh(kd)

        ' Hank0 and Hank2 pair J and Y of orders 0 and 2 as real and imaginary parts. dHank1 uses
        ' the identity that the order-1 derivative equals half their difference.
        Get_BJN(0, kr)
        bj0 = bjn
        Get_BYN(0, kr)
        by0 = byn
        Dim Hank0 As Complex = New Complex(bj0, by0)
        Get_BJN(1, kr)
        bj1 = bjn
        Get_BJN(2, kr)
        bj2 = bjn
        Get_BYN(2, kr)
        by2 = byn
        Dim Hank2 As Complex = New Complex(bj2, by2)
        Dim dHank1 As Complex = Complex.Subtract(Hank0, Hank2) / 2

        Fmax = 0
        FDmax = 0
        FImax = 0
        ' s runs from 1 to Tdiv+1, so tt covers 0 to T inclusive: with Tdiv=4, tt = 0, T/4, T/2,
        ' 3T/4, T.
        For s As Double = 1 To Tdiv + 1
            tt = T / Tdiv * (s - 1)
            ' Complex amplitudes are multiplied by exp(-i w tt), and only their real parts are
            ' compared, giving instantaneous values.
            Ftheta = 2 * rho * 9.81 * H * Tanh(kd) / (k * k * dHank1) * Complex.Exp(-i * w * tt)
            FDrag = -0.5 * i * rho * 9.81 * dia * H * Pi * Tanh(kd) * bj1 / k * Complex.Exp(-i * w * tt)
            FInert = -rho * 9.81 / 4 * dia * dia * Cm * Pi * H / 2 * cb * Sin(w * tt)
            Fr = Ftheta.Real
            FDr = FDrag.Real
            If Fr > Fmax Then Fmax = Fr
            If FDr > FDmax Then FDmax = FDr
            If FInert > FImax Then FImax = FInert
        Next
    End Sub

    ''' <summary>
    ''' Finds J_n(x) by backward recurrence from order m down to 0, starting from a tiny seed, then
    ''' normalises by J0 + 2(J2 + J4 + ...) = 1. On error, bjn stays 0.
    ''' </summary>
    Public Sub Get_BJN(n As Integer, x As Double)
        Dim a, b, c, ip, f, g, h As Double
        Dim k, ntest, J, m As Integer
        m = 0
        ip = 0
        ntest = 0
        bjn = 0
        If n < 0 Then mess = "bjn error n<0"
        If n >= 0 Then
            If x < 0 Then mess = "bjn error x<0"
            If x = 0 Then
                If n > 1 Then mess = "bjn error x=0,n>1"
                If n = 0 Then bjn = 1
            End If
            If x > 0 Then
                ' ntest bounds the usable order; the expression is rounded when stored in the
                ' Integer.
                If x - 15 <= 0 Then ntest = 20 + 10 * x - x * x / 3
                If x - 15 > 0 Then ntest = 110 + x / 2
                If n - ntest >= 0 Then mess = "bjn error x=0,n-ntest>=0"
                If n - ntest < 0 Then
                    J = 0
                    ' m is the starting order and grows with x; J raises it to at least n+7 or
                    ' n+10 in the middle ranges. For x=1 and n=2, m=10 and J=9, so m stays 10.
                    If x < 1 Then m = 4 * x + 6
                    If x >= 1.0 AndAlso x < 10.0 Then m = 2 * x + 8 : J = n + 7
                    If x >= 10.0 AndAlso x < 50.0 Then m = 1.3 * x + 15 : J = n + 10
                    If x >= 50.0 AndAlso x < 100.0 Then m = 1.1 * x + 25
                    If x >= 100 Then m = x + 35
                    If J > m Then m = J
                    a = 1.0E-08
                    b = 0
                    c = 0
                    ' ip is set so that, after the first flip in the loop, f is 2 for even orders
                    ' and 0 for odd ones, matching the weights of the normalising sum.
                    If m - (m \ 2) * 2 <> 0 Then ip = 1
                    If m - (m \ 2) * 2 = 0 Then ip = -1
                    For k = 1 To m - 2
                        h = m - k
                        ' Recurrence J(h-1) = 2h/x J(h) - J(h+1), where a holds order h and b
                        ' order h+1. g is therefore order m-k-1, and bjn captures it when that
                        ' equals n.
                        g = 2 * h * a / x - b
                        b = a
                        a = g
                        If m - k - n - 1 = 0 Then bjn = g
                        ip = -ip
                        f = 1 + ip
                        c += g * f
                    Next k
                    ' This final step with h=1 gives order 0, which enters c with weight 1.
                    g = 2 * a / x - b
                    If n = 0 Then bjn = g
                    c += g
                    bjn /= c
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gets orders 0 and 1 into i and j, then uses forward recurrence for n&gt;1. byn starts at
    ''' -1e30, which remains when n&lt;0 or x is not positive.
    ''' </summary>
    Public Sub Get_BYN(n As Integer, x As Double)
        Dim a, b, c, e, f, g, h, i, j, l, m, o, p, q, r, s, t, u As Double
        Dim k, w As Integer
        i = 0
        j = 0
        byn = -1.0E+30
        If n < 0 Then
            mess = "byn error n<0"
        End If
        If n >= 0 Then
            If x < 0 Then
                mess = "byn error n>=0,x<0"
            End If
            If x = 0 AndAlso n > 1 Then
                mess = "byn error n>1,x=0"
            End If
            If x > 0 Then
                If x - 4 > 0 Then
                    'if x>4
                    b = 4 / x
                    b *= b
                    e = ((((-3.7043E-06 * b + 1.73565E-05) * b - 4.87613E-05) * b + 0.00017343) * b - 0.001753062) * b + 0.3989422793
                    f = ((((0.0000032312 * b - 1.42078E-05) * b + 3.42468E-05) * b - 8.69791E-05) * b + 0.0004564324) * b - 0.0124669441
                    g = ((((0.0000042414 * b - 2.0092E-05) * b + 5.80759E-05) * b - 0.000223203) * b + 0.0029218256) * b + 0.3989422819
                    h = ((((-3.6594E-06 * b + 1.622E-05) * b - 3.98708E-05) * b + 0.0001064741) * b - 0.00063904) * b + 0.0374008364
                    c = Sqrt(2 * Pi)
                    a = 4 * c
                    e = c * e
                    f = a * f / x
                    g = c * g
                    h = a * h / x
                    c = x - Pi / 4
                    a = Sqrt(2 / (Pi * x))
                    i = a * (e * Sin(c) + f * Cos(c))
                    j = a * (-g * Cos(c) + h * Sin(c))
                End If
                If x - 4 <= 0 Then
                    'if x<=4
                    l = x / 2
                    m = l * l
                    b = Log(l) + 0.5772156649
                    o = 0
                    a = b
                    i = b
                    For k = 1 To 15
                        If k - 1 <> 0 Then o += 1 / (k - 1)
                        q = k : p = b - o : a = a * (-m) / (q * q) * (1 - 1 / (q * p)) : i += a
                    Next k
                    a = l * (b - 0.5)
                    o = 0
                    j = a
                    For k = 2 To 16
                        o += 1 / (k - 1)
                        q = k - 1 : p = b - o : a = a * (-m) / (q * (q + 1)) * ((p - 0.5 / (q + 1)) / (p + 0.5 / q)) : j += a
                    Next k
                    ' Both results are scaled by 2/Pi; j also gets the -2/(Pi x) term, which
                    ' dominates as x approaches 0.
                    r = 2 / Pi : i = r * i : j = -r / x + r * j
                End If
                If n - 1 <= 0 Then
                    If n = 0 Then byn = i
                    If n <> 0 Then byn = j
                End If
                ' Recurrence Y(w+1) = 2w/x Y(w) - Y(w-1); for n=2 one pass gives 2/x times j minus
                ' i.
                If n - 1 > 0 Then
                    s = i
                    t = j
                    w = 1
                    Do While w - n <> 0
                        b = 2 * w / x : u = b * t - s
                        w += 1 : s = t : t = u : byn = u
                    Loop
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Solves x tanh x = cf for x = kd by Newton's method on x - cf coth x, where cf = 4 Pi^2
    ''' d/(9.8 T^2).
    ''' </summary>
    Public Sub Newton(d As Double, T As Double)
        Dim Prev_kd, cf, fp As Double
        Dim TwoPi As Double = 2 * Math.PI
        Dim Ld, sf, sinh2kd As Double

        Dim cfmax = 100
        cf = TwoPi * d / (9.8 * T * T / TwoPi)
        Dim error1 As Double = 10
        Dim tolerance As Double = 0.00001

        Ld = 0.0
        ' Above cfmax, tanh is taken as 1, so kd = cf (d=100, T=2 gives cf about 100.7). Below 1,
        ' iteration starts at Sqrt(d); otherwise it starts at cf. For example, d=10, T=10 gives cf
        ' about 0.403 and takes the first loop.
        If cf > cfmax Then
            Ld = cf
        ElseIf cf < 1 Then
            Prev_kd = Sqrt(d)
            ' error1 starts at 10, so the loop runs at least once; it stops when the relative
            ' change is at most 1e-5.
            Do While Abs(error1) > tolerance
                fp = Sinh(Prev_kd)
                sf = Cosh(Prev_kd) / fp
                Ld = Prev_kd - (Prev_kd - cf * sf) / (1 + cf * (sf * sf - 1))
                error1 = 1 - Ld / Prev_kd
                Prev_kd = Ld
            Loop
        Else
            Prev_kd = cf
            Do While Abs(error1) > tolerance
                fp = Sinh(Prev_kd)
                sf = Cosh(Prev_kd) / fp
                Ld = Prev_kd - (Prev_kd - cf * sf) / (1 + cf * (sf * sf - 1))
                error1 = 1 - Ld / Prev_kd
                Prev_kd = Ld
            Loop
        End If

        ' L = 2 Pi d/kd, C = L/T, and k = kd/d; Cg scales C by (1 + 2kd/sinh 2kd)/2.
        kd = Ld
        L = TwoPi * d / kd
        C = TwoPi * d / T / kd
        sinh2kd = Sinh(2 * kd)
        Cg = C / 2 * (1 + 2 * kd / sinh2kd)
        k = kd / d
    End Sub
End Class
