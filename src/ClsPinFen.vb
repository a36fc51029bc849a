' Scores vehicle test measurements on a 60-to-100 point scale and flags each test as passed or
' failed. The constructor stores the car type, weight and maximum speed, then calls InitName,
' which fills six private threshold structures with the measured values that earn 60 and 100
' points for that vehicle class. Each of the six init methods maps its inputs onto those
' thresholds, mostly by linear interpolation, and combines the part scores. It rounds them to two
' decimals and writes them, with a pass flag, into the matching public N_lab field. The init
' methods can be called in any order and repeated; each call overwrites only its own result.
Option Compare Text
Option Strict On
Imports System.Math
Public Class ClsPinFen
#Region "变量和结构声明"
#Region "结构体定义"
    ''' <summary>
    ''' Thresholds for init_Lab1: r60/r100 and ST60/ST100 are the measured values worth 60 and 100
    ''' points, and Base_Speed divides the speed Va when SpeedOK is False.
    ''' </summary>
    Public Structure Lab1
        Dim Stard_Space As Double '标准制动距离
        Dim Base_Speed As Double '制动初速度
        Dim r60 As Double
        Dim r100 As Double
        Dim ST60 As Double
        Dim ST100 As Double
    End Structure
    ''' <summary>
    ''' T60 and T100 are the values of T that score 60 and 100 in init_lab2; a smaller T scores
    ''' higher.
    ''' </summary>
    Public Structure Lab2
        Dim T60 As Double
        Dim T100 As Double
    End Structure
    ''' <summary>
    ''' For f a larger measurement scores higher; for D and a a smaller one does.
    ''' </summary>
    Public Structure Lab3
        Dim f60 As Double
        Dim f100 As Double
        Dim D60 As Double
        Dim D100 As Double
        Dim a60 As Double
        Dim a100 As Double
    End Structure
    ''' <summary>
    ''' The High thresholds are only set by InitName for the Small_Car-or-light and up-to-6 classes;
    ''' for heavier vehicles they keep their default of zero.
    ''' </summary>
    Public Structure Lab4
        Dim dr60_Low As Double '低速制动平均减速度
        Dim dr100_Low As Double
        Dim Er60_Low As Double '低速制动效能
        Dim Er100_Low As Double
        Dim dr60_High As Double '高速制动平均减速度
        Dim dr100_High As Double
        Dim Er60_High As Double '高速制动效能
        Dim Er100_High As Double
    End Structure
    Public Structure Lab5
        Dim Fs60 As Double
        Dim Fs100 As Double
        Dim Fm60 As Double
        Dim Fm100 As Double
    End Structure
    ''' <summary>
    ''' For an, a larger value scores higher; U is scored by a cubic curve in Init_Lab6 rather than
    ''' a straight line.
    ''' </summary>
    Public Structure Lab6
        Dim an60 As Double
        Dim an100 As Double
        Dim U60 As Double
        Dim U100 As Double
        Dim K60 As Double
        Dim K100 As Double
    End Structure
#End Region

#Region "变量声明"
    Private myLab6 As Lab6
    Private myLab5 As Lab5
    Private myLab4 As Lab4
    Private myLab3 As Lab3
    Private myLab2 As Lab2
    Private myLab1 As Lab1
    Private myWeight As Double
    ''' <summary>
    ''' The constructor always overwrites this value with its own maxSpeed argument, which also
    ''' defaults to 120.
    ''' </summary>
    Private myMaxSpeed As Double = 120
#End Region

    Public Enum Car_type
        Small_Car
        Big_Car
    End Enum
#End Region

    ''' <summary>
    ''' The fields must be assigned before InitName runs, because InitName picks every threshold
    ''' from myCarType, myWeight and myMaxSpeed.
    ''' </summary>
    Sub New(ByVal car As Car_type, ByVal Weight As Double, Optional ByVal maxSpeed As Double = 120)
        myCarType = car
        myWeight = Weight
        myMaxSpeed = maxSpeed
        InitName()
    End Sub

    ''' <summary>
    ''' When SpeedOK is False, the measurements r and s are ignored and both part scores come from
    ''' the ratio of Va to Base_Speed.
    ''' </summary>
    Public Sub init_Lab1(ByVal r As Double, ByVal s As Double, Optional ByVal SpeedOK As Boolean = True, Optional ByVal Va As Double = 30)
        '默认Va为车速，通过其与基准车速的比值对台试成绩的调整
        Dim Nr, Ns, Nscore As Double
        If SpeedOK Then
            ' Small car example: r60=25, r100=10, r=16 gives Nr = 60 + 40*9/15 = 84; s=120 with
            ' ST60=180, ST100=60 gives Ns = 60 + 40*60/120 = 80.
            Nr = 60 + 40 * (myLab1.r60 - r) / (myLab1.r60 - myLab1.r100)
            Ns = 60 + 40 * (myLab1.ST60 - s) / (myLab1.ST60 - myLab1.ST100)
        Else
            ' With the default Va of 30 and Base_Speed 65, Nr = 60*30/65 = 27.69, which fails.
            Nr = 60 * Va / myLab1.Base_Speed
            Ns = Nr
        End If
        ' Part scores are only capped at 100; a result worse than the 60-point threshold gives
        ' less than 60, or even a negative score.
        If Nr > 100 Then Nr = 100
        If Ns > 100 Then Ns = 100
        ' Nr counts twice as much as Ns: with 84 and 80, Nscore = (168 + 80)/3 = 82.67.
        Nscore = (2 * Nr + Ns) / 3


        ' Format then CDbl rounds each score to two decimals before storing it.
        N_lab1.Nscore = CDbl(Format(Nscore, "0.00"))
        N_lab1.Nr = CDbl(Format(Nr, "0.00"))
        N_lab1.Ns = CDbl(Format(Ns, "0.00"))

        ' The pass test uses the unrounded score, so 59.996 is stored as 60.00 but still fails.
        If Nscore >= 60 Then
            N_lab1.Pass = True
        Else
            N_lab1.Pass = False
        End If
    End Sub

    Public Sub init_lab2(ByVal T As Double)
        ' With T60=0.3 and T100=0.1, T=0.2 scores 60 + 40*0.1/0.2 = 80; this score is clamped to
        ' 0..100.
        Dim Nscore As Double = 60 + 40 * (myLab2.T60 - T) / (myLab2.T60 - myLab2.T100)
        If Nscore > 100 Then Nscore = 100
        If Nscore < 0 Then Nscore = 0
        N_lab2.Nscore = CDbl(Format(Nscore, "0.00"))
        If Nscore >= 60 Then
            N_lab2.Pass = True
        Else
            N_lab2.Pass = False
        End If
    End Sub

    Public Sub init_lab3(ByVal fp As Double, ByVal D As Double, ByVal a As Double)
        ' The sign is reversed here, so a larger fp scores higher: a small car with fp=1.0 gets 60
        ' + 40*0.3/0.6 = 80.
        Dim Nf As Double = 60 + 40 * (fp - myLab3.f60) / (myLab3.f100 - myLab3.f60)
        Dim Nd As Double = 60 + 40 * (myLab3.D60 - D) / (myLab3.D60 - myLab3.D100)
        Dim Na As Double = 60 + 40 * (myLab3.a60 - a) / (myLab3.a60 - myLab3.a100)
        If Nf > 100 Then Nf = 100
        If Nd > 100 Then Nd = 100
        If Na > 100 Then Na = 100
        ' The three part scores carry equal weight.
        Dim Nscore As Double = (Nf + Nd + Na) / 3
        N_lab3.Nscore = CDbl(Format(Nscore, "0.00"))
        N_lab3.Na = CDbl(Format(Na, "0.00"))
        N_lab3.Nd = CDbl(Format(Nd, "0.00"))
        N_lab3.Nf = CDbl(Format(Nf, "0.00"))

        If Nscore >= 60 Then
            N_lab3.Pass = True
        Else
            N_lab3.Pass = False
        End If
    End Sub

    ''' <summary>
    ''' -9000 marks a high-speed result as absent; with no high-speed values, only the two low-speed
    ''' scores are averaged.
    ''' </summary>
    Public Sub Init_lab4(ByVal dr_Low As Double, ByVal Er_Low As Double, Optional ByVal dr_High As Double = -9000, Optional ByVal Er_High As Double = -9000)
        Dim Ndr_Low As Double = 60 + 40 * (myLab4.dr60_Low - dr_Low) / (myLab4.dr60_Low - myLab4.dr100_Low)
        Dim Ne_Low As Double = 60 + 40 * (myLab4.Er60_Low - Er_Low) / (myLab4.Er60_Low - myLab4.Er100_Low)
        If Ndr_Low > 100 Then Ndr_Low = 100
        If Ne_Low > 100 Then Ne_Low = 100
        Dim Nscore As Double = (Ndr_Low + Ne_Low) / 2
        Dim Ndr_High As Double
        Dim Ne_High As Double
        ' Both high-speed values must be supplied; if only one is given, it is ignored and the
        ' average stays over the two low-speed scores.
        If dr_High <> -9000 And Er_High <> -9000 Then
            Ndr_High = 60 + 40 * (myLab4.dr60_High - dr_High) / (myLab4.dr60_High - myLab4.dr100_High)
            Ne_High = 60 + 40 * (myLab4.Er60_High - Er_High) / (myLab4.Er60_High - myLab4.Er100_High)
            If Ndr_High > 100 Then Ndr_High = 100
            If Ne_High > 100 Then Ne_High = 100

            Nscore = (Ndr_Low + Ne_Low + Ndr_High + Ne_High) / 4
        Else
            ' Absent high-speed parts are reported as zero but take no part in Nscore.
            Ndr_High = 0
            Ne_High = 0
        End If

        N_lab4.Ndr_Low = CDbl(Format(Ndr_Low, "0.00"))
        N_lab4.Ne_Low = CDbl(Format(Ne_Low, "0.00"))
        N_lab4.Ndr_High = CDbl(Format(Ndr_High, "0.00"))
        N_lab4.Ne_High = CDbl(Format(Ne_High, "0.00"))
        N_lab4.Nscore = CDbl(Format(Nscore, "0.00"))
        If Nscore >= 60 Then
            N_lab4.Pass = True
        Else
            N_lab4.Pass = False
        End If
    End Sub

    Public Sub Init_Lab5(ByVal Fs As Double, ByVal Fm As Double)
        Dim Nfs As Double = 60 + 40 * (myLab5.Fs60 - Fs) / (myLab5.Fs60 - myLab5.Fs100)
        Dim Nfm As Double = 60 + 40 * (myLab5.Fm60 - Fm) / (myLab5.Fm60 - myLab5.Fm100)
        If Nfs > 100 Then Nfs = 100
        If Nfm > 100 Then Nfm = 100
        ' The weight of Fm grows with vehicle weight: weight 2 gives L = 0.76, so Nfs=80 and
        ' Nfm=60 give (80 + 45.6)/1.76 = 71.36.
        Dim L As Double = 0.6 + 0.08 * myWeight
        Dim Nscore As Double = (Nfs + L * Nfm) / (1 + L)

        N_lab5.Nfm = CDbl(Format(Nfm, "0.00"))
        N_lab5.Nfs = CDbl(Format(Nfs, "0.00"))
        N_lab5.Nscore = CDbl(Format(Nscore, "0.00"))
        If Nscore >= 60 Then
            N_lab5.Pass = True
        Else
            N_lab5.Pass = False
        End If
    End Sub

    Public Sub Init_Lab6(ByVal an As Double, ByVal U As Double, ByVal K As Double, ByVal a_max As Double)
        Dim Nan As Double = 0
        Dim Nu As Double = 0
        Dim Nk As Double = 0
        ' Nan is only capped at 100, so a low deceleration can give a score below zero.
        Nan = 60 + 40 * (an - myLab6.an60) / (myLab6.an100 - myLab6.an60)
        If Nan > 100 Then Nan = 100
        ' U_max is derived from the ratio q = U60/U100 as 2q/(q-2)*U100: for q = 2.5 and U100 =
        ' 0.4 this gives 10*0.4 = 4.
        Dim U_max As Double = ((2 * (myLab6.U60 / myLab6.U100)) / ((myLab6.U60 / myLab6.U100) - 2)) * myLab6.U100
        ' The cubic equals exactly 100 at U = U100 and 60 at U = U60; for example, U=0.4 with
        ' U60=1.0 and U_max=4 makes the fraction 1.
        Nu = 60 + 40 * U * (myLab6.U60 - U) * (U_max - U) / (myLab6.U100 * (myLab6.U60 - myLab6.U100) * (U_max - myLab6.U100))
        Nk = 60 + 40 * (myLab6.K60 - K) / (myLab6.K60 - myLab6.K100)
        If Nk > 100 Then Nk = 100
        If Nk < 0 Then Nk = 0
        If Nu > 100 Then Nu = 100
        If Nu < 0 Then Nu = 0

        Dim Nscore As Double = (Nan + Nu + Nk) / 3

        N_lab6.Nscore = CDbl(Format(Nscore, "0.00"))
        N_lab6.Nan = CDbl(Format(Nan, "0.00"))
        N_lab6.Nk = CDbl(Format(Nk, "0.00"))
        N_lab6.Nu = CDbl(Format(Nu, "0.00"))
        ' Pass ignores Nscore: the test fails if Nan is below 60 or if a_max falls short of the
        ' 60-point deceleration.
        If Nan < 60 Or a_max < myLab6.an60 Then
            N_lab6.Pass = False
        Else
            N_lab6.Pass = True
        End If
    End Sub

    ''' <summary>
    ''' These are public fields; changing myCarType after construction does not re-run InitName, so
    ''' the thresholds keep the class chosen at construction.
    ''' </summary>
    Public myCarType As Car_type
    Public N_lab6 As N_Type_lab6
    Public N_lab5 As N_type_lab5
    Public N_lab4 As N_type_lab4
    Public N_lab3 As N_type_lab3
    Public N_lab2 As N_type_lab2
    Public N_lab1 As N_type_lab1

    ''' <summary>
    ''' Selects thresholds per test from car type, weight and maximum speed; each block is
    ''' independent, and a value that no branch assigns stays zero.
    ''' </summary>
    Private Sub InitName()
        '当为小车时，通过车重来判断实验所用参数值，当质量<=2.5时，视为小车，大于2.5 时，视为大车。
        If myCarType = Car_type.Small_Car Or myWeight <= 2.5 Then
            myLab6.an60 = 5
            myLab6.an100 = 9.8
            If myMaxSpeed > 160 Then
                myLab6.U60 = 0.6
                myLab6.U100 = 0.24
            Else
                myLab6.U60 = 1.0
                myLab6.U100 = 0.4
            End If

            myLab6.K60 = 1.2
            myLab6.K100 = 0.7
        ElseIf myWeight <= 6 Then
            myLab6.an60 = 4
            myLab6.an100 = 8
            myLab6.U60 = 1.2
            myLab6.U100 = 0.5
            myLab6.K60 = 1.2
            myLab6.K100 = 0.7
        ElseIf myWeight > 6 Then
            myLab6.an60 = 3
            myLab6.an100 = 6
            myLab6.U60 = 1.2
            myLab6.U100 = 0.5
            ' Above a weight of 9 the 60-point K threshold rises from 1.2 to 1.4.
            If myWeight <= 9 Then
                myLab6.K60 = 1.2
            Else
                myLab6.K60 = 1.4
            End If
            myLab6.K100 = 0.7
        End If


        If myCarType = Car_type.Small_Car Or myWeight <= 2.5 Then
            myLab5.Fs60 = 50
            myLab5.Fs100 = 15
            myLab5.Fm60 = 80
            myLab5.Fm100 = 30
        ElseIf myWeight <= 6 Then
            myLab5.Fs60 = 90
            myLab5.Fs100 = 30
            myLab5.Fm60 = 150
            myLab5.Fm100 = 60
        ElseIf myWeight <= 15 Then
            myLab5.Fs60 = 110
            myLab5.Fs100 = 50
            myLab5.Fm60 = 180
            myLab5.Fm100 = 90
        ElseIf myWeight > 15 Then
            myLab5.Fs60 = 140
            myLab5.Fs100 = 60
            myLab5.Fm60 = 220
            myLab5.Fm100 = 110
        End If

        If myCarType = Car_type.Small_Car Or myWeight <= 2.5 Then
            myLab4.dr60_Low = 2
            myLab4.dr100_Low = 0
            myLab4.Er60_Low = 0.6
            myLab4.Er100_Low = 0.3
            myLab4.dr60_High = 0.5
            myLab4.dr100_High = 0
            myLab4.Er60_High = 0.6
            myLab4.Er100_High = 0.3
        ElseIf myWeight <= 6 Then
            myLab4.dr60_Low = 3
            myLab4.dr100_Low = 0
            myLab4.Er60_Low = 0.7
            myLab4.Er100_Low = 0.35
            myLab4.dr60_High = 1.5
            myLab4.dr100_High = 0
            myLab4.Er60_High = 0.7
            myLab4.Er100_High = 0.35
        ElseIf myWeight <= 15 Then
            myLab4.dr60_Low = 4.5
            myLab4.dr100_Low = 0
            myLab4.Er60_Low = 0.8
            myLab4.Er100_Low = 0.4
        ElseIf myWeight > 15 Then
            myLab4.dr60_Low = 6
            myLab4.dr100_Low = 0
            myLab4.Er60_Low = 0.9
            myLab4.Er100_Low = 0.45
        End If

        ' Unlike the other blocks, Small_Car is tested alone here, so a Big_Car weighing up to 2.5
        ' gets the next branch's values instead.
        If myCarType = Car_type.Small_Car Then
            myLab3.f60 = 0.7
            myLab3.f100 = 1.3
            myLab3.D60 = 5
            myLab3.D100 = 2
            myLab3.a60 = 60
            myLab3.a100 = 20
        ElseIf myWeight <= 2.5 Then
            myLab3.f60 = 0.6
            myLab3.f100 = 1.0
            myLab3.D60 = 5
            myLab3.D100 = 2
            myLab3.a60 = 80
            myLab3.a100 = 40
        ElseIf myWeight <= 6 Then
            myLab3.f60 = 0.5
            myLab3.f100 = 0.8
            myLab3.D60 = 5
            myLab3.D100 = 2
            myLab3.a60 = 120
            myLab3.a100 = 60
        ElseIf myWeight <= 15 Then
            myLab3.f60 = 0.4
            myLab3.f100 = 0.6
            myLab3.D60 = 5
            myLab3.D100 = 2
            myLab3.a60 = 80
            myLab3.a100 = 30
        ElseIf myWeight > 15 Then
            myLab3.f60 = 0.3
            myLab3.f100 = 0.5
            myLab3.D60 = 5
            myLab3.D100 = 2
            myLab3.a60 = 100
            myLab3.a100 = 60
        End If

        ' Lab2 thresholds depend on the type and the maximum speed; a small car faster than 120
        ' gets the tighter 0.2/0.06 pair.
        If myCarType = Car_type.Small_Car And myMaxSpeed > 120 Then
            myLab2.T60 = 0.2
            myLab2.T100 = 0.06
        ElseIf myCarType = Car_type.Small_Car And myMaxSpeed <= 120 Or myCarType = Car_type.Big_Car And myWeight <= 2.5 Then
            myLab2.T60 = 0.3
            myLab2.T100 = 0.1
        ElseIf myCarType = Car_type.Big_Car And myWeight <= 6 Then
            myLab2.T60 = 0.4
            myLab2.T100 = 0.15
        End If

        If myCarType = Car_type.Small_Car Or myWeight <= 2.5 Then
            myLab1.Stard_Space = 30
            ' Light vehicles with a maximum speed of at least 100 use a base speed of 65,
            ' otherwise 60.
            If myMaxSpeed >= 100 Then
                myLab1.Base_Speed = 65
            Else
                myLab1.Base_Speed = 60
            End If
            myLab1.r60 = 25
            myLab1.r100 = 10

            myLab1.ST60 = 180
            myLab1.ST100 = 60
        ElseIf myWeight <= 6 Then
            myLab1.Stard_Space = 30
            myLab1.Base_Speed = 50
            myLab1.r60 = 20
            myLab1.r100 = 8
            myLab1.ST60 = 180
            myLab1.ST100 = 60
        ElseIf myWeight <= 15 Then
            myLab1.Stard_Space = 50
            myLab1.Base_Speed = 60
            myLab1.r60 = 10
            myLab1.r100 = 4
            myLab1.ST60 = 180
            myLab1.ST100 = 60
        ElseIf myWeight > 15 Then
            myLab1.Stard_Space = 50
            myLab1.Base_Speed = 50
            myLab1.r60 = 10
            myLab1.r100 = 4
            myLab1.ST60 = 180
            myLab1.ST100 = 60
        End If
    End Sub
#Region "结构体定义"
    ''' <summary>
    ''' Result structures filled by the init methods; Nscore and the part scores are rounded to two
    ''' decimals, and Pass is set on each call.
    ''' </summary>
    Public Structure N_Type_lab6
        Dim Nscore As Double
        Dim Nan, Nu, Nk As Double
        Dim Pass As Boolean
    End Structure
    Public Structure N_type_lab1
        Dim Nscore As Double
        Dim Nr, Ns As Double
        Dim Pass As Boolean
    End Structure
    Public Structure N_type_lab2
        Dim Nscore As Double
        Dim Pass As Boolean
    End Structure
    Public Structure N_type_lab3
        Dim Nscore As Double
        Dim Nd, Na, Nf As Double
        Dim Pass As Boolean
    End Structure
    Public Structure N_type_lab4
        Dim Nscore As Double
        Dim Ndr_Low, Ne_Low, Ndr_High, Ne_High As Double
        Dim Pass As Boolean
    End Structure
    Public Structure N_type_lab5
        Dim Nscore As Double
        Dim Nfs, Nfm As Double
        Dim Pass As Boolean
    End Structure
#End Region
End Class
