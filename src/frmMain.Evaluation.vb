Option Strict Off
Option Explicit On 

Imports System.Runtime.InteropServices
Imports System.Xml
Imports System.IO

Imports System.Math

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	

#Region "EVALUATION VERSION"

    ''' <summary>
    ''' Fills AISC with the 20 sample rows, every value stored as a string. Column 5 and column 14
    ''' are nonzero only for L rows and rectangular HSS rows, and HSS rows carry 0 for depth and
    ''' flange width.
    ''' </summary>
    Private Sub evaluationAISC()

        '***************************************************************************
        'To save time, only the following shapes are included in the evaluation
        'version of the program.  After the program has been registered, a new
        'table is located in section fileOpenAISC, that has all the shapes and
        'their associated properties.
        'NOTE: The user in the evaluation version may find these properties interestig
        're the shapes that are included in their AISC database.
        '***************************************************************************

        Dim n As Integer = 1
        ' Rows n to n + 19 are filled. With n = 1 that is rows 1 to 20, so row 0 and column 19
        ' stay empty and intTotalRows equals the last filled row.
        intTotalRows = 20

        ' ReDim Preserve may change only the last dimension, so AISC must either be empty or
        ' already have 0 to 19 in its first dimension, or this line raises an error. The result
        ' has columns 0 to 19 and rows 0 to 20.
        ReDim Preserve AISC(19, intTotalRows)

        AISC(0, n) = "W"
        AISC(1, n) = "W44X335" 'shape
        AISC(2, n) = "335" 'weight (lbs per foot of length)
        AISC(3, n) = "44" 'Depth
        AISC(4, n) = "16" 'flange width
        AISC(5, n) = "0"
        AISC(6, n) = "31100" 'lx
        AISC(7, n) = "1410" 'sx
        AISC(8, n) = "1200" 'zx
        AISC(9, n) = "151" 'rx

        AISC(10, n) = "W1100X499" 'shape
        AISC(11, n) = "4.89" 'mass (kg per meter of length)
        AISC(12, n) = "1118" 'Depth
        AISC(13, n) = "405" 'flange width
        AISC(14, n) = "0"
        AISC(15, n) = "12900" 'Ilx
        AISC(16, n) = "23100" 'Slx
        AISC(17, n) = "500" 'Zlx
        AISC(18, n) = "2470" 'rlx

        AISC(0, n + 1) = "W"
        AISC(1, n + 1) = "W44X290" 'shape
        AISC(2, n + 1) = "290" 'weight (lbs per foot of length)
        AISC(3, n + 1) = "43.6" 'Depth
        AISC(4, n + 1) = "15.8" 'flange width
        AISC(5, n + 1) = "0"
        AISC(6, n + 1) = "27100" 'Ix
        AISC(7, n + 1) = "1240" 'Sx
        AISC(8, n + 1) = "1050" 'Zx
        AISC(9, n + 1) = "132" 'rx

        AISC(10, n + 1) = "W1100X433" 'shape
        AISC(11, n + 1) = "4.23" 'mass (kg per meter of length)
        AISC(12, n + 1) = "1108" 'Depth
        AISC(13, n + 1) = "402" 'flange width
        AISC(14, n + 1) = "0"
        AISC(15, n + 1) = "11300" 'Ilx
        AISC(16, n + 1) = "20400" 'Slx
        AISC(17, n + 1) = "436" 'Zlx
        AISC(18, n + 1) = "2170" 'rlx

        AISC(0, n + 2) = "W"
        AISC(1, n + 2) = "W5X16" 'shape
        AISC(2, n + 2) = "16" 'weight (lbs per foot of length)
        AISC(3, n + 2) = "5.01" 'Depth
        AISC(4, n + 2) = "5" 'flange width
        AISC(5, n + 2) = "0"
        AISC(6, n + 2) = "21.4" 'Ix
        AISC(7, n + 2) = "8.55" 'Sx
        AISC(8, n + 2) = "7.51" 'Zx
        AISC(9, n + 2) = "3" 'rlx

        AISC(10, n + 2) = "W130X23.8" 'shape
        AISC(11, n + 2) = "0.233" 'mass (kg per meter of length)
        AISC(12, n + 2) = "127" 'Depth
        AISC(13, n + 2) = "127" 'flange width
        AISC(14, n + 2) = "0"
        AISC(15, n + 2) = "8.91" 'Ilx
        AISC(16, n + 2) = "140" 'Slx
        AISC(17, n + 2) = "3.13" 'Zlx
        AISC(18, n + 2) = "49.2" 'rlx

        AISC(0, n + 3) = "W"
        AISC(1, n + 3) = "W4X13" 'shape
        AISC(2, n + 3) = "13" 'weight (lbs per foot of length)
        AISC(3, n + 3) = "4.16" 'Depth
        AISC(4, n + 3) = "4.06" 'flange width
        AISC(5, n + 3) = "0"
        AISC(6, n + 3) = "11.3" 'Ix
        AISC(7, n + 3) = "5.46" 'Sx
        AISC(8, n + 3) = "3.86" 'Zx
        AISC(9, n + 3) = "1.9" 'rlx

        AISC(10, n + 3) = "W100X19.3" 'shape
        AISC(11, n + 3) = "0.19" 'mass (kg per meter of length)
        AISC(12, n + 3) = "106" 'Depth
        AISC(13, n + 3) = "103" 'flange width
        AISC(14, n + 3) = "0"
        AISC(15, n + 3) = "4.72" 'Ilx
        AISC(16, n + 3) = "89.4" 'Slx
        AISC(17, n + 3) = "1.61" 'Zlx
        AISC(18, n + 3) = "31.1" 'rlx

        AISC(0, n + 4) = "S"
        AISC(1, n + 4) = "S24X121" 'shape
        AISC(2, n + 4) = "121" 'weight (lbs per foot of length)
        AISC(3, n + 4) = "24.5" 'Depth
        AISC(4, n + 4) = "8.05" 'flange width
        AISC(5, n + 4) = "0"
        AISC(6, n + 4) = "3160" 'Ix
        AISC(7, n + 4) = "258" 'Sx
        AISC(8, n + 4) = "83" 'Zx
        AISC(9, n + 4) = "20.6" 'rlx

        AISC(10, n + 4) = "S610X180" 'shape
        AISC(11, n + 4) = "1.77" 'mass (kg per meter of length)
        AISC(12, n + 4) = "622" 'Depth
        AISC(13, n + 4) = "204" 'flange width
        AISC(14, n + 4) = "0"
        AISC(15, n + 4) = "1310" 'Ilx
        AISC(16, n + 4) = "4220" 'Slx
        AISC(17, n + 4) = "34.6" 'Zlx
        AISC(18, n + 4) = "338" 'rlx

        AISC(0, n + 5) = "S"
        AISC(1, n + 5) = "S24X106" 'shape
        AISC(2, n + 5) = "106" 'weight (lbs per foot of length)
        AISC(3, n + 5) = "24.5" 'Depth
        AISC(4, n + 5) = "7.87" 'flange width
        AISC(5, n + 5) = "0"
        AISC(6, n + 5) = "2940" 'Ix
        AISC(7, n + 5) = "240" 'Sx
        AISC(8, n + 5) = "76.8" 'Zx
        AISC(9, n + 5) = "19.5" 'rlx

        AISC(10, n + 5) = "S610X158" 'shape
        AISC(11, n + 5) = "1.55" 'mass (kg per meter of length)
        AISC(12, n + 5) = "622" 'Depth
        AISC(13, n + 5) = "200" 'flange width
        AISC(14, n + 5) = "0"
        AISC(15, n + 5) = "1220" 'Ilx
        AISC(16, n + 5) = "3930" 'Slx
        AISC(17, n + 5) = "32" 'Zlx
        AISC(18, n + 5) = "320" 'rlx

        AISC(0, n + 6) = "S"
        AISC(1, n + 6) = "S3X7.5" 'shape
        AISC(2, n + 6) = "7.5" 'weight (lbs per foot of length)
        AISC(3, n + 6) = "3" 'Depth
        AISC(4, n + 6) = "2.51" 'flange width
        AISC(5, n + 6) = "0"
        AISC(6, n + 6) = "2.91" 'Ix
        AISC(7, n + 6) = "1.94" 'Sx
        AISC(8, n + 6) = "0.578" 'Zx
        AISC(9, n + 6) = "0.461" 'rlx

        AISC(10, n + 6) = "S75X11.2" 'shape
        AISC(11, n + 6) = "0.109" 'mass (kg per meter of length)
        AISC(12, n + 6) = "76.2" 'Depth
        AISC(13, n + 6) = "63.7" 'flange width
        AISC(14, n + 6) = "0"
        AISC(15, n + 6) = "1.21" 'Ilx
        AISC(16, n + 6) = "31.8" 'Slx
        AISC(17, n + 6) = "0.241" 'Zlx
        AISC(18, n + 6) = "7.55" 'rlx

        AISC(0, n + 7) = "S"
        AISC(1, n + 7) = "S3X5.7" 'shape
        AISC(2, n + 7) = "5.7" 'weight (lbs per foot of length)
        AISC(3, n + 7) = "3" 'Depth
        AISC(4, n + 7) = "2.33" 'flange width
        AISC(5, n + 7) = "0"
        AISC(6, n + 7) = "2.5" 'Ix
        AISC(7, n + 7) = "1.67" 'Sx
        AISC(8, n + 7) = "0.447" 'Zx
        AISC(9, n + 7) = "0.383" 'rlx

        AISC(10, n + 7) = "S75X8.5" 'shape
        AISC(11, n + 7) = "0.0832" 'mass (kg per meter of length)
        AISC(12, n + 7) = "76.2" 'Depth
        AISC(13, n + 7) = "59.2" 'flange width
        AISC(14, n + 7) = "0"
        AISC(15, n + 7) = "1.04" 'Ilx
        AISC(16, n + 7) = "27.4" 'Slx
        AISC(17, n + 7) = "0.186" 'Zlx
        AISC(18, n + 7) = "6.28" 'rlx

        AISC(0, n + 8) = "L"
        AISC(1, n + 8) = "L8X8X1-1/8" 'shape
        AISC(2, n + 8) = "57.2" 'weight (lbs per foot of length)
        AISC(3, n + 8) = "8" 'Depth
        AISC(4, n + 8) = "0" 'flange width
        AISC(5, n + 8) = "8"
        AISC(6, n + 8) = "98.1" 'Ix
        AISC(7, n + 8) = "17.5" 'Sx
        AISC(8, n + 8) = "98.1" 'Zx
        AISC(9, n + 8) = "17.5" 'rlx

        AISC(10, n + 8) = "L203X203X28.6" 'shape
        AISC(11, n + 8) = "0.835" 'mass (kg per meter of length)
        AISC(12, n + 8) = "203" 'Depth
        AISC(13, n + 8) = "0" 'flange width
        AISC(14, n + 8) = "203"
        AISC(15, n + 8) = "40.8" 'Ilx
        AISC(16, n + 8) = "287" 'Slx
        AISC(17, n + 8) = "40.8" 'Zlx
        AISC(18, n + 8) = "287" 'rlx

        AISC(0, n + 9) = "L"
        AISC(1, n + 9) = "L8X8X1" 'shape
        AISC(2, n + 9) = "51.3" 'weight (lbs per foot of length)
        AISC(3, n + 9) = "8" 'Depth
        AISC(4, n + 9) = "0" 'flange width
        AISC(5, n + 9) = "8"
        AISC(6, n + 9) = "89.1" 'Ix
        AISC(7, n + 9) = "15.8" 'Sx
        AISC(8, n + 9) = "89.1" 'Zx
        AISC(9, n + 9) = "15.8" 'rlx

        AISC(10, n + 9) = "L203X203X25.4" 'shape
        AISC(11, n + 9) = "0.749" 'mass (kg per meter of length)
        AISC(12, n + 9) = "203" 'Depth
        AISC(13, n + 9) = "0" 'flange width
        AISC(14, n + 9) = "203"
        AISC(15, n + 9) = "37" 'Ilx
        AISC(16, n + 9) = "258" 'Slx
        AISC(17, n + 9) = "37" 'Zlx
        AISC(18, n + 9) = "258" 'rlx

        AISC(0, n + 10) = "L"
        AISC(1, n + 10) = "L2X2X3/16" 'shape
        AISC(2, n + 10) = "2.46" 'weight (lbs per foot of length)
        AISC(3, n + 10) = "2" 'Depth
        AISC(4, n + 10) = "0" 'flange width
        AISC(5, n + 10) = "2"
        AISC(6, n + 10) = "0.271" 'Ix
        AISC(7, n + 10) = "0.188" 'Sx
        AISC(8, n + 10) = "0.271" 'Zx
        AISC(9, n + 10) = "0.188" 'rlx

        AISC(10, n + 10) = "L51X51X4.8" 'shape
        AISC(11, n + 10) = "0.0358" 'mass (kg per meter of length)
        AISC(12, n + 10) = "50.8" 'Depth
        AISC(13, n + 10) = "0" 'flange width
        AISC(14, n + 10) = "50.8"
        AISC(15, n + 10) = "0.113" 'Ilx
        AISC(16, n + 10) = "3.1" 'Slx
        AISC(17, n + 10) = "0.113" 'Zlx
        AISC(18, n + 10) = "3.1" 'rlx

        AISC(0, n + 11) = "L"
        AISC(1, n + 11) = "L2X2X1/8" 'shape
        AISC(2, n + 11) = "1.67" 'weight (lbs per foot of length)
        AISC(3, n + 11) = "2" 'Depth
        AISC(4, n + 11) = "0" 'flange width
        AISC(5, n + 11) = "2"
        AISC(6, n + 11) = "0.189" 'Ix
        AISC(7, n + 11) = "0.129" 'Sx
        AISC(8, n + 11) = "0.189" 'Zx
        AISC(9, n + 11) = "0.129" 'rlx

        AISC(10, n + 11) = "L51X51X3.2" 'shape
        AISC(11, n + 11) = "0.0244" 'mass (kg per meter of length)
        AISC(12, n + 11) = "50.8" 'Depth
        AISC(13, n + 11) = "0" 'flange width
        AISC(14, n + 11) = "50.8"
        AISC(15, n + 11) = "0.0791" 'Ilx
        AISC(16, n + 11) = "2.12" 'Slx
        AISC(17, n + 11) = "0.0791" 'Zlx
        AISC(18, n + 11) = "2.12" 'rlx

        AISC(0, n + 12) = "WT"
        AISC(1, n + 12) = "WT22X167.5" 'shape
        AISC(2, n + 12) = "167.5" 'weight (lbs per foot of length)
        AISC(3, n + 12) = "22" 'Depth
        AISC(4, n + 12) = "16" 'flange width
        AISC(5, n + 12) = "0"
        AISC(6, n + 12) = "2160" 'Ix
        AISC(7, n + 12) = "131" 'Sx
        AISC(8, n + 12) = "600" 'Zx
        AISC(9, n + 12) = "75.3" 'rlx

        AISC(10, n + 12) = "WT550X249.5" 'shape
        AISC(11, n + 12) = "2.44" 'mass (kg per meter of length)
        AISC(12, n + 12) = "559" 'Depth
        AISC(13, n + 12) = "405" 'flange width
        AISC(14, n + 12) = "0"
        AISC(15, n + 12) = "899" 'Ilx
        AISC(16, n + 12) = "2150" 'Slx
        AISC(17, n + 12) = "250" 'Zlx
        AISC(18, n + 12) = "1230" 'rlx

        AISC(0, n + 13) = "WT"
        AISC(1, n + 13) = "WT22X145" 'shape
        AISC(2, n + 13) = "145" 'weight (lbs per foot of length)
        AISC(3, n + 13) = "21.8" 'Depth
        AISC(4, n + 13) = "15.8" 'flange width
        AISC(5, n + 13) = "0"
        AISC(6, n + 13) = "1840" 'Ix
        AISC(7, n + 13) = "111" 'Sx
        AISC(8, n + 13) = "523" 'Zx
        AISC(9, n + 13) = "66.1" 'rlx

        AISC(10, n + 13) = "WT550X216.5" 'shape
        AISC(11, n + 13) = "2.12" 'mass (kg per meter of length)
        AISC(12, n + 13) = "554" 'Depth
        AISC(13, n + 13) = "402" 'flange width
        AISC(14, n + 13) = "0"
        AISC(15, n + 13) = "765" 'Ilx
        AISC(16, n + 13) = "1820" 'Slx
        AISC(17, n + 13) = "218" 'Zlx
        AISC(18, n + 13) = "1080" 'rlx

        AISC(0, n + 14) = "WT"
        AISC(1, n + 14) = "WT2.5X8" 'shape
        AISC(2, n + 14) = "8" 'weight (lbs per foot of length)
        AISC(3, n + 14) = "2.51" 'Depth
        AISC(4, n + 14) = "5" 'flange width
        AISC(5, n + 14) = "0"
        AISC(6, n + 14) = "0.854" 'Ix
        AISC(7, n + 14) = "0.413" 'Sx
        AISC(8, n + 14) = "3.75" 'Zx
        AISC(9, n + 14) = "1.5" 'rlx

        AISC(10, n + 14) = "WT65X11.9" 'shape
        AISC(11, n + 14) = "0.117" 'mass (kg per meter of length)
        AISC(12, n + 14) = "63.6" 'Depth
        AISC(13, n + 14) = "127" 'flange width
        AISC(14, n + 14) = "0"
        AISC(15, n + 14) = "0.352" 'Ilx
        AISC(16, n + 14) = "6.76" 'Slx
        AISC(17, n + 14) = "1.56" 'Zlx
        AISC(18, n + 14) = "24.6" 'rlx

        AISC(0, n + 15) = "WT"
        AISC(1, n + 15) = "WT2X6.5" 'shape
        AISC(2, n + 15) = "6.5" 'weight (lbs per foot of length)
        AISC(3, n + 15) = "2.08" 'Depth
        AISC(4, n + 15) = "4.06" 'flange width
        AISC(5, n + 15) = "0"
        AISC(6, n + 15) = "0.526" 'Ix
        AISC(7, n + 15) = "0.321" 'Sx
        AISC(8, n + 15) = "1.93" 'Zx
        AISC(9, n + 15) = "0.95" 'rlx

        AISC(10, n + 15) = "WT50X9.65" 'shape
        AISC(11, n + 15) = "0.0949" 'mass (kg per meter of length)
        AISC(12, n + 15) = "52.8" 'Depth
        AISC(13, n + 15) = "103" 'flange width
        AISC(14, n + 15) = "0"
        AISC(15, n + 15) = "0.219" 'Ilx
        AISC(16, n + 15) = "5.25" 'Slx
        AISC(17, n + 15) = "0.802" 'Zlx
        AISC(18, n + 15) = "15.6" 'rlx

        AISC(0, n + 16) = "HSS"
        AISC(1, n + 16) = "HSS20X12X5/8" 'shape
        AISC(2, n + 16) = "127" 'weight (lbs per foot of length)
        AISC(3, n + 16) = "0" 'Depth
        AISC(4, n + 16) = "0" 'flange width
        AISC(5, n + 16) = "12"
        AISC(6, n + 16) = "1880" 'Ix
        AISC(7, n + 16) = "188" 'Sx
        AISC(8, n + 16) = "851" 'Zx
        AISC(9, n + 16) = "142" 'rlx

        AISC(10, n + 16) = "HSS508X304.8X15.9" 'shape
        AISC(11, n + 16) = "1.86" 'mass (kg per meter of length)
        AISC(12, n + 16) = "0" 'Depth
        AISC(13, n + 16) = "0" 'flange width
        AISC(14, n + 16) = "305"
        AISC(15, n + 16) = "781" 'Ilx
        AISC(16, n + 16) = "3080" 'Slx
        AISC(17, n + 16) = "354" 'Zlx
        AISC(18, n + 16) = "2330" 'rlx

        AISC(0, n + 17) = "HSS"
        AISC(1, n + 17) = "HSS20X12X1/2" 'shape
        AISC(2, n + 17) = "103" 'weight (lbs per foot of length)
        AISC(3, n + 17) = "0" 'Depth
        AISC(4, n + 17) = "0" 'flange width
        AISC(5, n + 17) = "12"
        AISC(6, n + 17) = "1550" 'Ix
        AISC(7, n + 17) = "155" 'Sx
        AISC(8, n + 17) = "705" 'Zx
        AISC(9, n + 17) = "117" 'rlx

        AISC(10, n + 17) = "HSS508X304.8X12.7" 'shape
        AISC(11, n + 17) = "1.51" 'mass (kg per meter of length)
        AISC(12, n + 17) = "0" 'Depth
        AISC(13, n + 17) = "0" 'flange width
        AISC(14, n + 17) = "305"
        AISC(15, n + 17) = "644" 'Ilx
        AISC(16, n + 17) = "2540" 'Slx
        AISC(17, n + 17) = "293" 'Zlx
        AISC(18, n + 17) = "1920" 'rlx

        AISC(0, n + 18) = "HSS"
        AISC(1, n + 18) = "HSS1.900X0.145" 'shape
        AISC(2, n + 18) = "2.72" 'weight (lbs per foot of length)
        AISC(3, n + 18) = "0" 'Depth
        AISC(4, n + 18) = "0" 'flange width
        AISC(5, n + 18) = "0"
        AISC(6, n + 18) = "0.293" 'Ix
        AISC(7, n + 18) = "0.309" 'Sx
        AISC(8, n + 18) = "0.293" 'Zx
        AISC(9, n + 18) = "0.309" 'rlx

        AISC(10, n + 18) = "HSS48.3X3.7" 'shape
        AISC(11, n + 18) = "0.0397" 'mass (kg per meter of length)
        AISC(12, n + 18) = "0" 'Depth
        AISC(13, n + 18) = "0" 'flange width
        AISC(14, n + 18) = "0"
        AISC(15, n + 18) = "0.122" 'Ilx
        AISC(16, n + 18) = "5.06" 'Slx
        AISC(17, n + 18) = "0.122" 'Zlx
        AISC(18, n + 18) = "5.06" 'rlx

        AISC(0, n + 19) = "HSS"
        AISC(1, n + 19) = "HSS1.660X0.140" 'shape
        AISC(2, n + 19) = "2.27" 'weight (lbs per foot of length)
        AISC(3, n + 19) = "0" 'Depth
        AISC(4, n + 19) = "0" 'flange width
        AISC(5, n + 19) = "0"
        AISC(6, n + 19) = "0.184" 'Ix
        AISC(7, n + 19) = "0.222" 'Sx
        AISC(8, n + 19) = "0.184" 'Zx
        AISC(9, n + 19) = "0.222" 'rlx

        AISC(10, n + 19) = "HSS42.2X3.6" 'shape
        AISC(11, n + 19) = "0.0332" 'mass (kg per meter of length)
        AISC(12, n + 19) = "0" 'Depth
        AISC(13, n + 19) = "0" 'flange width
        AISC(14, n + 19) = "0"
        AISC(15, n + 19) = "0.0767" 'Ilx
        AISC(16, n + 19) = "3.64" 'Slx
        AISC(17, n + 19) = "0.077" 'Zlx
        AISC(18, n + 19) = "3.64" 'rlx

    End Sub

#End Region

    Private Sub DecryptFile()

        ' No handler is active here, so an error from EncryptFile passes up through regVerify
        ' before setAccepted runs. In that case the configuration is not marked as registered.
        On Error GoTo 0

        Dim Pathname As String
        Dim pwB() As Byte

        Dim assem As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly() ' Path of the currently running program

        Dim applicationFileName As String = assem.Location

        Pathname = IO.Path.GetDirectoryName(applicationFileName)

        ' The database file is expected in the same folder as the running executable.
        Dim m_File As New System.IO.FileInfo(Pathname & "\Database_v3.bramenix")

        Dim sFilename As String

        sFilename = m_File.FullName

        ' Because XOR reverses itself, this call decodes the database file. pwB is left unset here
        ' and is filled by EncryptFile.
        EncryptFile(sFilename, pwB)

    End Sub

#Region "XOR ENCRYPTION"

    Private Sub EncryptFile(ByVal Filename As String, ByRef pwB() As Byte)

        ' Turns off any error handler, so a missing or locked file raises straight back to the
        ' caller.
        On Error GoTo 0

        Const Password As String = "XOR_KEY_PLACEHOLDER"

        Dim fsOut As System.IO.FileStream
        Dim fsIn As System.IO.FileStream
        Dim scrFilename As String
        Dim bytesRead As Int64
        Dim buffer() As Byte
        Dim bToRead As Long
        ' This is a fixed timestamp built from a tick count. It is stamped onto the output file
        ' below.
        Dim dtMinDate As New System.DateTime(631290654000000000)

        ' pwB is resized to one byte per character of Password. Because pwB is passed ByRef, the
        ' caller's array ends up holding the key.
        ReDim Preserve pwB(Len(Password) - 1)

        Dim i As Integer
        For i = 0 To UBound(pwB)
            ' Each character becomes one byte through its Asc code, so the key length equals the
            ' string length.
            pwB(i) = CByte(Asc(Mid(Password, i + 1, 1)))
        Next

        ' The last extension is replaced with ".txt" in the same folder, so
        ' "...\Database_v3.bramenix" becomes "...\Database_v3.txt". FileMode.Create overwrites any
        ' existing file of that name.
        scrFilename = Mid(Filename, 1, InStrRev(Filename, ".") - 1) & ".txt"
        fsIn = New System.IO.FileStream(Filename, FileMode.Open)
        fsOut = New System.IO.FileStream(scrFilename, FileMode.Create)

        bToRead = fsIn.Length
        ReDim buffer(8191)

        Do While bToRead > 0
            ' A 20000-byte file is read as blocks of 8192, 8192 and 3616 bytes. The last count is
            ' below 8192, so CInt never overflows.
            bytesRead = Math.Min(8192, bToRead)
            fsIn.Read(buffer, 0, CInt(bytesRead))
            EncryptArray(buffer, pwB)
            fsOut.Write(buffer, 0, CInt(bytesRead))
            bToRead = bToRead - bytesRead
        Loop

        fsIn.Close()
        fsOut.Close()

        ' The times are set only after both streams are closed, once all writes have finished.
        System.IO.File.SetCreationTime(scrFilename, dtMinDate)
        System.IO.File.SetLastAccessTime(scrFilename, dtMinDate)

    End Sub
	
    ''' <summary>
    ''' XOR with the same key twice returns the original bytes, so this one routine both encodes and
    ''' decodes. Arrays are reference types, so the caller's buffer is changed even though it is
    ''' passed ByVal.
    ''' </summary>
    Private Sub EncryptArray(ByVal buffer() As Byte, ByVal pwBytes() As Byte)

        'XOR encryption
        Dim i As Integer
        Dim pwu As Integer
        Dim u As Integer = UBound(pwBytes)

        For i = 0 To buffer.Length - 1
            ' The whole 8192-byte buffer is XORed, but only the first bytesRead bytes are written
            ' out. pwu starts at 0 on every call, so the key lines up again at each 8192-byte
            ' block boundary. Anything that reads this format must restart the key per block in
            ' the same way.
            buffer(i) = buffer(i) Xor pwBytes(pwu)
            pwu = (pwu + 1) Mod u
        Next i

    End Sub
	
#End Region

    Private Sub menuItemRegistration_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemRegistration.Click

        'Verifies if the user has registered
        'If changes have already been completed, let user know
        'Otherwise, make all changes and let the user know the version is now registered

        Dim ConfigEvaluation As Boolean
        Dim strResult As String
        Dim strHeading As String

        ' A False result means the copy is already registered. The dialog is then skipped and
        ' nothing is decoded again.
        ConfigEvaluation = checkConfigEvaluationVersion()

        If ConfigEvaluation = False Then
            strResult = "You have already registered this copy of Handi-Beams."
            strResult = strResult & vbLf & "If you cannot access the shapes database, please see the troubleshooting section in the help file."
            strHeading = "Registration Previously Completed"
            MsgBox(strResult, , strHeading)
            Exit Sub
        End If

        regVerify()

    End Sub

    Private Sub regVerify()

        Dim fmReg As New Registration
        Dim strPassword As String = "REGISTRATION_PASSWORD_PLACEHOLDER"

goto1:

        fmReg.ShowDialog()
        ' 1 is DialogResult.OK. Any other result, such as Cancel, leaves the loop without trying
        ' again.
        If fmReg.DialogResult = 1 Then
            Dim strPWD As String
            Dim strPWDHeading As String
            ' StrComp without a compare argument follows the Option Compare setting. Only a result
            ' of 0 counts as a match.
            If StrComp(fmReg.tbPassword.Text, strPassword) <> 0 Then
                strPWD = "That was not the correct password." & vbLf
                strPWD = strPWD & "Please verify that you have the correct password, or contact us."
                strPWDHeading = "Error:  Password"
                MsgBox(strPWD, , strPWDHeading)
            Else

                Dim APITestResult As String
                Dim APITestHeading As String

                ' The decoded file is written first. If DecryptFile raises an error, none of the
                ' later steps run and the configuration keeps its evaluation flag.
                DecryptFile()

                ' The configuration is marked as registered before AISCVisibility, which calls
                ' checkConfigEvaluationVersion.
                setAccepted()
                AISCVisibility()
                fileOpenAISC()
                getSuitableShapes()
                getSelectAShapes()
                clearSY_UVWX()
                clearSelectedFind()
                clearSelectedChoose()

                ' The evaluation notice is hidden only in this session. Whether it is shown at the
                ' next start depends on the saved configuration.
                laEvaluationCopy.Visible = False

                APITestResult = "Thank you for registering!" & vbLf
                APITestResult = APITestResult & "The changes are complete."
                APITestResult = APITestResult & vbLf
                APITestResult = APITestResult & "We hope you that find the registered version to be valuable tool."
                APITestHeading = "THANK YOU"
                MsgBox(APITestResult, , APITestHeading)
                fmReg.Dispose()
                Exit Sub
            End If
            ' After a wrong password the same dialog is shown again, until the correct password is
            ' given or the dialog is closed another way.
            GoTo goto1

        End If
        fmReg.Dispose()

    End Sub

    Private Sub setAccepted()

        'Modifies the Evaluation = "TRUE" to "FALSE"
        'This prevent the evaluation change from happening again

        Dim assem As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly() ' Path of the currently running program
        Dim applicationFileName As String = assem.Location

        Dim Pathname As String
        Pathname = IO.Path.GetDirectoryName(applicationFileName)

        ' The handler only covers the steps from here on. Errors while finding the executable path
        ' are not caught by it.
        On Error GoTo ErrorHandler

        Dim configFile As New IO.FileInfo(Pathname & "\JalneRio.exe.config")

        Dim strResult As String
        Dim strHeading As String

        Dim xmlDoc As New XmlDocument
        xmlDoc.Load(configFile.FullName)
        ' If appSettings or configuration is missing, the indexer returns Nothing and the loop
        ' raises an error that goes to ErrorHandler. An "add" element without a "key" attribute
        ' also goes there. If no key is "Evaluation", the loop ends with no change and no message.
        For Each xn As XmlNode In xmlDoc("configuration")("appSettings")
            If xn.Name = "add" Then
                Dim strKey As String = xn.Attributes.GetNamedItem("key").Value
                If strKey = "Evaluation" Then
                    xn.Attributes.GetNamedItem("value").Value = "FALSE"
                    ' The file is saved as soon as the first "Evaluation" entry is changed, and
                    ' any later duplicate entries are left as they are.
                    xmlDoc.Save(configFile.FullName)

                    On Error GoTo 0

                    Exit For
                End If
            End If
        Next

        On Error GoTo 0

        Exit Sub

ErrorHandler:

        strHeading = "ERROR!  Configuration File"
        strResult = "The configuration file " & configFile.FullName & " is missing or corrupted." & vbCr & vbLf
        strResult = strResult & "Please re-copy the file from a back-up copy, or re-install Handi-Beams."
        MsgBox(strResult, , strHeading)

        On Error GoTo 0

        ' Application.Exit returns to the caller, so regVerify still runs its remaining steps
        ' before the forms close. The decoded file from DecryptFile stays on disk.
        Application.Exit()

    End Sub

    ''' <summary>
    ''' On tabs 0 and 1 the labels and picture are shown only when checkConfigEvaluationVersion
    ''' returns False. Tabs 2 and 3 always hide them, and any other SelectedIndex, such as -1,
    ''' leaves them unchanged.
    ''' </summary>
    Private Sub AISCVisibility()
        With tcDetermineShape
            Select Case .SelectedIndex
                Case 0
                    Dim ConfigEvaluation As Boolean
                    ConfigEvaluation = checkConfigEvaluationVersion()
                    If ConfigEvaluation = True Then
                        laAISC.Visible = False
                        laAISCDatabase.Visible = False
                        laAISCTM.Visible = False
                        pbAISC.Visible = False
                        Exit Sub
                    End If
                    laAISC.Visible = True
                    laAISCDatabase.Visible = True
                    laAISCTM.Visible = True
                    pbAISC.Visible = True
                Case 1
                    Dim ConfigEvaluation As Boolean
                    ConfigEvaluation = checkConfigEvaluationVersion()
                    If ConfigEvaluation = True Then
                        laAISC.Visible = False
                        laAISCDatabase.Visible = False
                        laAISCTM.Visible = False
                        pbAISC.Visible = False
                        Exit Sub
                    End If
                    laAISC.Visible = True
                    laAISCDatabase.Visible = True
                    laAISCTM.Visible = True
                    pbAISC.Visible = True
                Case 2
                    laAISC.Visible = False
                    laAISCDatabase.Visible = False
                    laAISCTM.Visible = False
                    pbAISC.Visible = False
                Case 3
                    laAISC.Visible = False
                    laAISCDatabase.Visible = False
                    laAISCTM.Visible = False
                    pbAISC.Visible = False
            End Select
        End With
    End Sub

End Class
