' Declares integer codes for the GSTR1Imp module, visible to its other partial parts: public type
' codes, private slot indices with a length, private source codes, and twelve public codes.
Option Explicit On
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq


Partial Module GSTR1Imp

    ''' <summary>
    ''' These public codes skip 4 and 8, so no name here takes those values.
    ''' </summary>
    Public Const HSNSUMMARY = 1
    Public Const NILEXMNGST = 2
    Public Const EARLIERTOD = 3
    Public Const INHSNSUMMARY = 5
    Public Const INNILEXMNGST = 6
    Public Const INITCRVSL = 7
    Public Const TXOS = 9
    Public Const ATXOS = 10
    ''' <summary>
    ''' The slot indices run 0 to 12 without gaps, then jump to 20 to 24, leaving 13 to 19 unnamed.
    ''' </summary>
    Private Const S_T1 As Integer = 0
    Private Const S_T2 As Integer = 1
    Private Const S_T3 As Integer = 2
    Private Const S_T4 As Integer = 3
    Private Const S_T5 As Integer = 4
    Private Const S_N1 As Integer = 5
    Private Const S_N2 As Integer = 6
    Private Const S_N3 As Integer = 7
    Private Const S_N4 As Integer = 8
    Private Const S_N5 As Integer = 9
    Private Const S_N6 As Integer = 10
    Private Const S_N7 As Integer = 11
    Private Const S_N8 As Integer = 12
    Private Const S_D1 As Integer = 20
    Private Const S_D2 As Integer = 21
    Private Const S_D3 As Integer = 22
    Private Const S_D4 As Integer = 23
    Private Const S_D5 As Integer = 24

    ''' <summary>
    ''' Source codes start at 1, so 0 matches none of them.
    ''' </summary>
    Private Const SRC_GSTR1SUMMARY As Integer = 1
    Private Const SRC_GSTR1ASUMMARY As Integer = 2
    Private Const SRC_GSTR2SUMMARY As Integer = 3
    Private Const SRC_GSTR3BSUMMARY As Integer = 4
    ''' <summary>
    ''' This is a variable, not a constant; 25 is one past S_D5 (24), so an array of this length
    ''' covers every S_ index.
    ''' </summary>
    Private S_LENTH As Integer = 25


    ''' <summary>
    ''' Codes run 1 to 12 with no gaps.
    ''' </summary>
    Public Const OUT_MORE As Integer = 1
    Public Const INV_MORE As Integer = 2
    Public Const REV_MORE As Integer = 3
    Public Const DEBIT_MORE As Integer = 4
    Public Const CREDIT_MORE As Integer = 5
    Public Const RECE_MORE As Integer = 6
    Public Const PAY_MORE As Integer = 7
    Public Const REF_MORE As Integer = 8
    Public Const JOB_MORE As Integer = 9
    Public Const APPROV_MORE As Integer = 10
    Public Const LIQ_MORE As Integer = 11
    Public Const BYWAY_MORE As Integer = 12

End Module
