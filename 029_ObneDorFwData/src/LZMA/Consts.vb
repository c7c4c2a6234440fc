' Fixed LZMA coder settings, shared as constants by the compression code and the common coding
' code. The probability-model values derive from BitModelTotalBitCnt, so changing that one count
' keeps them consistent.
Option Explicit On
Imports System

Namespace LZMA
Module Consts
    Public Const DictSize As UInteger = &H20000       'Compression
    Public Const MC As UInteger = &H10       'Compression
    Public Const LC As Integer = 3                    'Compression
    Public Const LP As Integer = 0                    'Compression csak 0!
    Public Const PB As Integer = 2                    'Compression
    Public Const FastBytes As Integer = 32            'Compression
    Public Const BitModelTotalBitCnt As UInteger = 11    'Common
    ''' <summary>
    ''' With an 11-bit count this is 1 &lt;&lt; 11 = 2048.
    ''' </summary>
    Public Const BitModelTotal As Integer = (1 << CInt(BitModelTotalBitCnt))   'Common
    Public Const MoveBitCnt As Integer = 5               'Common
    Public Const PbStatesMax As Integer = 16       'Compression
    ''' <summary>
    ''' Half of 2048 is 1024, so each probability starts at the midpoint of its range.
    ''' </summary>
    Public Const ProbInitValue As UShort = CUShort((1 << CInt(BitModelTotalBitCnt)) >> 1)

    Public Const MoveReducingBits As Integer = 4     'Compression
End Module
End Namespace
