' Builds lookup tables that describe, byte by byte, the 128-byte identification area of an optical
' or copper transceiver module, following the SFF-8472 and SFF-8436 layouts named in the tables.
' ReLoadDetailData first clears three parallel per-byte tables, then fills them for the module
' family chosen by its integer argument. Codes 0, 1 and 2 share one SFP-style layout and 3 selects
' a QSFP layout. The public arrays are shared state that other code reads after the call, so the
' call must come first and must be repeated whenever the module type changes. Without the repeat,
' the tables keep the previous family's text.
Namespace ValreVia
''' <summary>
''' Holds the description tables as public instance arrays, all indexed by byte offset 0–127, so a
''' caller can look up a byte's name, its enumerated choices and its bit-field rows by the same
''' index.
''' </summary>
Public Class ModulesData
    ''' <summary>
    ''' Display name for each byte offset, upper bound 127 giving 128 slots. A field that spans
    ''' several bytes repeats its name at every offset it covers.
    ''' </summary>
    Public Properties(127) As String
    ''' <summary>
    ''' Jagged array of human-readable choices per byte offset. Options(i)(k) is the label for the
    ''' code in Values(i)(k), so the two inner arrays must always be built with the same length and
    ''' order.
    ''' </summary>
    Public Options(127)() As String
    ''' <summary>
    ''' Codes matching Options entry for entry. They are mostly two-digit uppercase hex strings such
    ''' as "0A". The marker "SET_BIT" stands for a byte described by bits rather than by one whole
    ''' code.
    ''' </summary>
    Public Values(127)() As String
    ''' <summary>
    ''' Bit-field rows per byte offset, 128 by 65 slots. Each filled slot holds an Object array of
    ''' {bit-selection string, bit-setting string, Color, description}, written as 8-character
    ''' binary strings with the most significant bit first. Rows are filled from column 0 upward
    ''' with no gaps, and untouched columns stay Nothing after the reset.
    ''' </summary>
    Public DefineOptions(127, 64) As Object

    ''' <summary>
    ''' Rebuilds every table for the given module type and returns True boxed as Object. The boxed
    ''' True comes back on every path, including an unknown type or an exception, so the return
    ''' value cannot tell a caller whether anything was loaded.
    ''' </summary>
    Public Function ReLoadDetailData(ModuleTypeIndex As Integer) As Object
        ' Any exception raised while building the tables is caught and discarded below, so
        ' execution falls through to Return True with whatever had been filled so far.
        Try
            ' Shared by both reset loops below. It runs over the same 0–127 range as the first
            ' dimension of every table.
            Dim ByteIndex As Integer
            'Очищаем 
            For ByteIndex = 0 To 127
                ' Each byte name is reset first, so a module type with no Case branch leaves all
                ' 128 names blank rather than showing the previous family's labels.
                Properties(ByteIndex) = ""
                ' ReDim with upper bound -1 makes a zero-length array rather than Nothing. Code
                ' reading Options or Values can therefore take Length or loop over a byte the
                ' chosen family doesn't describe without a null check.
                ReDim Options(ByteIndex)(-1)
                ReDim Values(ByteIndex)(-1)
                Dim DefineOptionIndex As Integer
                ' Walks the full second dimension, 0 to 64. The QSFP branch fills rows at offsets
                ' 1, 19, 92 and 93 that the SFP branch never touches, so without this reset those
                ' rows would survive a switch from type 3 back to 0, 1 or 2.
                For DefineOptionIndex = 0 To 64
                    ' Clears the row reference. Any later branch then creates new Object arrays
                    ' for the slots it uses instead of changing old ones.
                    DefineOptions(ByteIndex, DefineOptionIndex) = Nothing
                Next
            Next

            ' Only 0–3 have branches. Any other value leaves the tables in the cleared state set
            ' up above.
            Select Case ModuleTypeIndex
                ' The three SFP-style types share one set of tables here. The code draws no
                ' distinction between them.
                Case 0, 1, 2    'SFP, SFP+, XFP
                    Dim i As Integer
                    ' Names every offset 0–127. The If/ElseIf chain covers the whole range, ending
                    ' with 96–127, so no slot keeps the blank name from the reset.
                    For i = 0 To 127
                        If i = 0 Then
                            Properties(i) = "Identifier"
                        ElseIf i = 1 Then
                            Properties(i) = "Extended Identifier"
                        ElseIf i = 2 Then
                            Properties(i) = "Connector"
                        ElseIf i >= 3 And i <= 10 Then
                            Properties(i) = "Transcevier"
                        ElseIf i = 11 Then
                            Properties(i) = "Encoding"
                        ElseIf i = 12 Then
                            Properties(i) = "BR, Nominal"
                        ElseIf i = 13 Then
                            Properties(i) = "Rate Identifier"
                        ElseIf i = 14 Then
                            Properties(i) = "Length (SMF, km)"
                        ElseIf i = 15 Then
                            Properties(i) = "Length (SMF)"
                        ElseIf i = 16 Then
                            Properties(i) = "Length (50um)"
                        ElseIf i = 17 Then
                            Properties(i) = "Length (62.5um)"
                        ElseIf i = 18 Then
                            Properties(i) = "Length (cable)"
                        ElseIf i = 19 Then
                            Properties(i) = "Length (OM3)"
                        ElseIf i >= 20 And i <= 35 Then
                            Properties(i) = "Vendor Name"
                        ElseIf i >= 36 And i <= 39 Then
                            Properties(i) = "Vendor OUI"
                        ElseIf i >= 40 And i <= 55 Then
                            Properties(i) = "Vendor Part Number"
                        ElseIf i >= 56 And i <= 59 Then
                            Properties(i) = "Vendor rev"
                        ElseIf i >= 60 And i <= 61 Then
                            Properties(i) = "WaveLength"
                        ElseIf i = 62 Then
                            Properties(i) = "Unallocated"
                        ElseIf i = 63 Then
                            Properties(i) = "CC_BASE"
                        ElseIf i >= 64 And i <= 65 Then
                            Properties(i) = "Options"
                        ElseIf i = 66 Or i = 67 Then
                            Properties(i) = "BR, max"
                        ElseIf i >= 68 And i <= 83 Then
                            Properties(i) = "Vendor Serial Number"
                        ElseIf i >= 84 And i <= 91 Then
                            Properties(i) = "Date Code"
                        ElseIf i = 92 Then
                            Properties(i) = "Diagnostic Monitoring Type"
                        ElseIf i = 93 Then
                            Properties(i) = "Enhanced Options"
                        ElseIf i = 94 Then
                            Properties(i) = "SFF-8472 Compliance"
                        ElseIf i = 95 Then
                            Properties(i) = "CC_EXT"
                        ElseIf i > 95 And i <= 127 Then
                            Properties(i) = "Vendor Specific"
                        End If
                    Next

                    ' Identifier choices for byte 0: 13 labels paired in order with codes 00 to
                    ' 0C. For example, a byte reading 03 maps to "SFP or SFP+".
                    Options(0) = New String() {"Unknown or Unspecified",
                                               "GBIC",
                                               "SFF (Module/connector soldered to motherboard)",
                                               "SFP or SFP+",
                                               "Reserved for 300 pin XBI",
                                               "Reserved for XENPAK",
                                               "Reserved for XFP",
                                               "Reserved for XFF",
                                               "Reserved for XFP-E",
                                               "Reserved for XPAK",
                                               "Reserved for X2",
                                               "Reserved for DWDM-SFP",
                                               "Reserved for QSFP"}
                    ' Codes here run consecutively, so the position of a code in the array equals
                    ' its numeric value. That does not hold for the connector and transceiver
                    ' tables.
                    Values(0) = New String() {"00",
                                              "01",
                                              "02",
                                              "03",
                                              "04",
                                              "05",
                                              "06",
                                              "07",
                                              "08",
                                              "09",
                                              "0A",
                                              "0B",
                                              "0C"}

                    ' Byte 1 choices: codes 00–07 plus a final "SET BIT OPTION" label paired with
                    ' SET_BIT. In this branch no DefineOptions rows are filled for byte 1.
                    Options(1) = New String() {"GBIC undefined не указано или определение GBIC не соответствует режиму, определенному в MOD_DEF",
                                           "MOD_DEF1",
                                           "MOD_DEF2",
                                           "MOD_DEF3",
                                           "Two Wire Interface",
                                           "MOD_DEF5",
                                           "MOD_DEF6",
                                           "MOD_DEF7",
                                           "SET BIT OPTION"}
                    ' The last entry is the SET_BIT marker rather than a hex code, so it stays
                    ' aligned with the ninth label above.
                    Values(1) = New String() {"00",
                                              "01",
                                              "02",
                                              "03",
                                              "04",
                                              "05",
                                              "06",
                                              "07",
                                              "SET_BIT"}

                    ' Connector choices for byte 2: 17 labels. Position still decides pairing, so
                    ' "HSSDC II" at index 13 pairs with code 20, not 0D.
                    Options(2) = New String() {"Unknown or Unspecified",
                                                "SC",
                                                "Fiber Channel Style1 cooper connector (FC)",
                                                "Fiber Channel Style2 cooper connector (FC)",
                                                "BNC/TNC",
                                                "Fiber Channel coaxial headers",
                                                "Fiber Jack",
                                                "LC",
                                                "MT-RJ",
                                                "MU",
                                                "SG",
                                                "Optical Pigtail",
                                                "MPOParallel Optic",
                                                "HSSDC II",
                                                "Cooper Pigtail",
                                                "RJ45",
                                                "Vendor Specific"}
                    ' Codes jump from 0C to 20. Any insertion above must be mirrored here at the
                    ' same index, or every later label shifts onto the wrong code.
                    Values(2) = New String() {"00",
                                              "01",
                                              "02",
                                              "03",
                                              "04",
                                              "05",
                                              "06",
                                              "07",
                                              "08",
                                              "09",
                                              "0A",
                                              "0B",
                                              "0C",
                                              "20",
                                              "21",
                                              "22",
                                              ""}

                    ' Transceiver byte 3 is a set of single-bit flags. Labels after "Unknown"
                    ' correspond one for one to bits 0–7.
                    Options(3) = New String() {"Unknown",
                                               "1xCooper Passive",
                                               "1xCooper Active",
                                               "1xLX",
                                               "1xSX",
                                               "10G BASE-SR",
                                               "10G BASE-LR",
                                               "10G BASE-LRM",
                                               "10G BASE-ER"}
                    ' Each code after 00 is one bit (01, 02, 04, … 80). A byte reading 10 has only
                    ' bit 4 set and maps to "10G BASE-SR".
                    Values(3) = New String() {"00",
                                              "01",
                                              "02",
                                              "04",
                                              "08",
                                              "10",
                                              "20",
                                              "40",
                                              "80"}

                    ' Byte 4 uses the same one-label-per-bit pattern, with the shared 00 entry
                    ' first. This gives 9 entries in each of the two arrays.
                    Options(4) = New String() {"Неизвестный или не поддающийся проверке",
                                                "OC-48, short reach",
                                                "OC-48, intermediate reach",
                                                "OC-48, long reach",
                                                "SONET reach specifier bit 2",
                                                "SONET reach specifier bit 1",
                                                "OC-192, short reach",
                                                "ESCON SMF, 1310nm Laser",
                                                "ESCON SMF, 1310nm LED"}
                    Values(4) = New String() {"00",
                                              "01",
                                              "02",
                                              "04",
                                              "08",
                                              "10",
                                              "20",
                                              "40",
                                              "80"}

                    ' Byte 5 keeps "Unallocated" entries at bits 2 and 7 (codes 08 and 80) so the
                    ' labels after them still line up with their bits.
                    Options(5) = New String() {"Неизвестный или не поддающийся проверке",
                                                "OC-3, short reach",
                                                "OC-3, single mode, intermediate reach",
                                                "OC-3, single mode, long reach",
                                                "Unallocated",
                                                "OC-12, short reach",
                                                "OC-12, single mode, intermediate reach",
                                                "OC-12, single mode, long reach",
                                                "Unallocated"}
                    ' Same single-bit code list as bytes 3, 4 and 6 to 10. Only the label arrays
                    ' differ between those bytes.
                    Values(5) = New String() {"00",
                                              "01",
                                              "02",
                                              "04",
                                              "08",
                                              "10",
                                              "20",
                                              "40",
                                              "80"}

                    ' Byte 6 Ethernet flags, one label per bit in the same layout as the tables
                    ' above.
                    Options(6) = New String() {"Неизвестный или не поддающийся проверке",
                                                "1000BASE-SX",
                                                "1000BASE-LX",
                                                "1000BASE-CX",
                                                "1000BASE-T",
                                                "100BASE-LX/LX10",
                                                "100BASE-FX",
                                                "BASE-BX10",
                                                "BASE-PX"}
                    Values(6) = New String() {"00",
                                              "01",
                                              "02",
                                              "04",
                                              "08",
                                              "10",
                                              "20",
                                              "40",
                                              "80"}

                    ' Byte 7 labels follow the same 00-then-one-bit-each layout.
                    Options(7) = New String() {"Неизвестный или не поддающийся проверке",
                                                "Electrical inter-enclosure (EL)",
                                                "Longwave laser (LC)",
                                                "Shortwave laser, linear Rx (SA)",
                                                "Medium distance (M)",
                                                "Long Distance (L)",
                                                "Intermediate distance (I)",
                                                "Short distance (S)",
                                                "Very long distance (V)"}
                    Values(7) = New String() {"00",
                                              "01",
                                              "02",
                                              "04",
                                              "08",
                                              "10",
                                              "20",
                                              "40",
                                              "80"}

                    ' Byte 8 has two "Unallocated" placeholders at codes 01 and 02 that hold the
                    ' bit positions for the cable and laser labels after them.
                    Options(8) = New String() {"Неизвестный или не поддающийся проверке",
                                                "Unallocated",
                                                "Unallocated",
                                                "Passive Cable",
                                                "Active Cable",
                                                "Longwave laser (LL)",
                                                "Shortwave laser with OFC (SL)",
                                                "Shortwave laser without OFC (SN)",
                                                "Electrical intra-enclosure (EL)"}
                    Values(8) = New String() {"00",
                                              "01",
                                              "02",
                                              "04",
                                              "08",
                                              "10",
                                              "20",
                                              "40",
                                              "80"}

                    ' Byte 9 medium flags. The "Unallocated" entry at code 02 keeps "Multimode,
                    ' 50um" on code 04.
                    Options(9) = New String() {"Неизвестный или не поддающийся проверке",
                                                "Single Mode (SM)",
                                                "Unallocated",
                                                "Multimode, 50um (M5, M5E)",
                                                "Multimode, 62.5um (M6)",
                                                "Video Coax (TV)",
                                                "Miniature Coax (MI)",
                                                "Twisted Pair (TP)",
                                                "Twin Axial Pair (TW)"}
                    Values(9) = New String() {"00",
                                               "01",
                                               "02",
                                               "04",
                                               "08",
                                               "10",
                                               "20",
                                               "40",
                                               "80"}

                    ' Byte 10 speed flags. The placeholders at codes 02 and 08 keep, for example,
                    ' "400Mbytes/Sec" on code 10.
                    Options(10) = New String() {"Неизвестный или не поддающийся проверке",
                                                "100 Mbytes/Sec",
                                                "Unallocated",
                                                "200 Mbytes/Sec",
                                                "Unallocated",
                                                "400Mbytes/Sec",
                                                "600Mbytes/sec",
                                                "800Mbytes/Sec",
                                                "1200Mbytes/Sec"}
                    Values(10) = New String() {"00",
                                               "01",
                                               "02",
                                               "04",
                                               "08",
                                               "10",
                                               "20",
                                               "40",
                                               "80"}

                    ' Encoding byte 11 is an enumeration, not a bit set: seven labels with
                    ' consecutive codes, so "NRZ" is code 03.
                    Options(11) = New String() {"Unspecified",
                                                "8B/10B",
                                                "4B/5B",
                                                "NRZ",
                                                "Manchester",
                                                "SONET Scrambled",
                                                "64B/66B"}
                    ' Consecutive codes 00–06. Compare the QSFP branch, where the same byte uses
                    ' single-bit codes.
                    Values(11) = New String() {"00",
                                               "01",
                                               "02",
                                               "03",
                                               "04",
                                               "05",
                                               "06"}

                    'SFF-8472 S9.3
                    Options(13) = New String() {"Unspecified",
                                               "Defined for SFF-8079 (4/2/1G Rate_Select & AS0/AS1)",
                                               "Defined for SFF-8431 (8/4/2G Rx Rate_Select only)",
                                               "Unspecified",
                                               "Defined for SFF-8431 (8/4/2G Tx Rate_Select only)",
                                               "Unspecified",
                                               "Defined for SFF-8431 (8/4/2G Independent Rx & Tx Rate_select)",
                                               "Unspecified",
                                               "Defined for FC-PI-5 (16/8/4G Rx Rate_select only) High=16G only, Low=8G/4G",
                                               "Unspecified",
                                               "Defined for FC-PI-5 (16/8/4G Independent Rx, Tx Rate_select) High=16G only, Low=8G/4G",
                                               "Unallocated"}
                    ' Rate identifier codes 00–0B, twelve entries matching the twelve labels. Byte
                    ' 12 gets no table, so it stays an empty array from the reset.
                    Values(13) = New String() {"00",
                                               "01",
                                               "02",
                                               "03",
                                               "04",
                                               "05",
                                               "06",
                                               "07",
                                               "08",
                                               "09",
                                               "0A",
                                               "0B"}

                    ' Byte 64 is described only through bit-field rows. The single SET_BIT entry
                    ' signals that, and the rows follow.
                    Options(64) = New String() {"SET BIT OPTION"}
                    Values(64) = New String() {"SET_BIT"}
                    ' Rows come in pairs on the same first string. Read as a mask and its expected
                    ' setting, a byte 64 with bit 0 clear matches row 0, and with bit 0 set it
                    ' matches row 1.
                    DefineOptions(64, 0) = New Object() {"00000001", "00000000", Color.Violet, "Linear Receiver Output Implemented (see SFF-8431). Value of zero identifies a conventional limiting (or unspecified) receiver output."}
                    DefineOptions(64, 1) = New Object() {"00000001", "00000001", Color.Violet, "Linear Receiver Output Implemented (see SFF-8431). Value of one identifies a linear receiver output."}
                    ' Each bit's pair shares one Color, so both outcomes of a bit are shown in the
                    ' same colour. Here it is Lime for bit 1 and Yellow for bit 2.
                    DefineOptions(64, 2) = New Object() {"00000010", "00000000", Color.Lime, "Power Level Declaration (see SFF-8431). Value of zero identifies Power Level 1 (or unspecified) requirements."}
                    DefineOptions(64, 3) = New Object() {"00000010", "00000010", Color.Lime, "Power Level Declaration (see SFF-8431). Value of one identifies Power Level 2 requirements."}
                    DefineOptions(64, 4) = New Object() {"00000100", "00000000", Color.Yellow, "Cooled Transceiver Declaration (see SFF-8431). Value of zero identifies a conventional uncooled (or unspecified) laser implementation."}
                    DefineOptions(64, 5) = New Object() {"00000100", "00000100", Color.Yellow, "Cooled Transceiver Declaration (see SFF-8431). Value of one identifies a cooled laser transmitter implementation."}

                    ' Byte 94 compliance level: six labels for codes 00–05. For example, 03 maps
                    ' to the Rev 10.2 entry.
                    Options(94) = New String() {"Digital diagnostic functionality not included or undefined.",
                                                "Includes functionality described in Rev 9.3 of SFF-8472.",
                                                "Includes functionality described in Rev 9.5 of SFF-8472.",
                                                "Includes functionality described in Rev 10.2 of SFF-8472.",
                                                "Includes functionality described in Rev 10.4 of SFF-8472.",
                                                "Includes functionality described in Rev 11.0 of SFF-8472."}
                    Values(94) = New String() {"00",
                                               "01",
                                               "02",
                                               "03",
                                               "04",
                                               "05"}

                ' QSFP branch. It rebuilds every table this family uses from scratch, with no
                ' reuse of the SFP branch even where entries match.
                Case 3  'QSFP
                    'SFF-8436 
                    'http://ftp.seagate.com/sff/SFF-8436.PDF
                    Dim i As Integer
                    ' Same full 0–127 naming pass, but several offsets get other names than in the
                    ' SFP branch.
                    For i = 0 To 127
                        If i = 0 Then
                            Properties(i) = "Identifier"
                        ElseIf i = 1 Then
                            Properties(i) = "Extended Identifier"
                        ElseIf i = 2 Then
                            Properties(i) = "Connector"
                        ElseIf i >= 3 And i <= 10 Then
                            Properties(i) = "Transcevier"
                        ElseIf i = 11 Then
                            Properties(i) = "Encoding"
                        ElseIf i = 12 Then
                            Properties(i) = "BR, Nominal"
                        ElseIf i = 13 Then
                            ' Byte 13 is named as a maximum bit rate here, where the SFP branch
                            ' names it a rate identifier. Byte 13 has no Options table in this
                            ' branch.
                            Properties(i) = "BR, Max"
                        ElseIf i = 14 Then
                            Properties(i) = "Length (SMF, km)"
                        ElseIf i = 15 Then
                            Properties(i) = "Length (E-50um)"
                        ElseIf i = 16 Then
                            Properties(i) = "Length (50um)"
                        ElseIf i = 17 Then
                            Properties(i) = "Length (62.5um)"
                        ElseIf i = 18 Then
                            Properties(i) = "Length (cable)"
                        ElseIf i = 19 Then
                            ' Byte 19 is named as a device technology field. Its bit rows are
                            ' defined further down.
                            Properties(i) = "XFP Device Tech"
                        ElseIf i >= 20 And i <= 35 Then
                            Properties(i) = "Vendor Name"
                        ElseIf i >= 36 And i <= 39 Then
                            Properties(i) = "Vendor OUI"
                        ElseIf i >= 40 And i <= 55 Then
                            Properties(i) = "Vendor Part Number"
                        ElseIf i >= 56 And i <= 57 Then
                            ' Vendor revision spans two bytes, 56–57, here instead of four. That
                            ' frees 58–61 for wavelength and its tolerance.
                            Properties(i) = "Vendor rev"
                        ElseIf i >= 58 And i <= 59 Then
                            Properties(i) = "WaveLength"
                        ElseIf i >= 60 And i <= 61 Then
                            Properties(i) = "WaveLength Tolerance"
                        ElseIf i = 62 Then
                            Properties(i) = "Max Case Temp"
                        ElseIf i = 63 Then
                            Properties(i) = "CC_BASE"
                        ElseIf i >= 64 And i <= 65 Then
                            Properties(i) = "Power Supply"
                        ElseIf i = 66 Or i = 67 Then
                            Properties(i) = "BR, max"
                        ElseIf i >= 68 And i <= 83 Then
                            Properties(i) = "Vendor Serial Number"
                        ElseIf i >= 84 And i <= 91 Then
                            Properties(i) = "Date Code"
                        ElseIf i = 92 Then
                            Properties(i) = "Diagnostic Monitoring Type"
                        ElseIf i = 93 Then
                            Properties(i) = "Enhanced Options"
                        ElseIf i = 94 Then
                            Properties(i) = "SFF-8472 Compliance"
                        ElseIf i = 95 Then
                            Properties(i) = "CC_EXT"
                        ElseIf i > 95 And i <= 127 Then
                            Properties(i) = "Vendor Specific"
                        End If
                    Next

                    ' Identifier table identical to the SFP branch, so byte 0 decodes the same way
                    ' for both families.
                    Options(0) = New String() {"Unknown or Unspecified",
                                               "GBIC",
                                               "SFF (Module/connector soldered to motherboard)",
                                               "SFP or SFP+",
                                               "Reserved for 300 pin XBI",
                                               "Reserved for XENPAK",
                                               "Reserved for XFP",
                                               "Reserved for XFF",
                                               "Reserved for XFP-E",
                                               "Reserved for XPAK",
                                               "Reserved for X2",
                                               "Reserved for DWDM-SFP",
                                               "Reserved for QSFP"}
                    Values(0) = New String() {"00",
                                              "01",
                                              "02",
                                              "03",
                                              "04",
                                              "05",
                                              "06",
                                              "07",
                                              "08",
                                              "09",
                                              "0A",
                                              "0B",
                                              "0C"}
                    ' Byte 1 here is purely bit-based. The single SET_BIT entry is accompanied by
                    ' rows 0–9 below.
                    Options(1) = New String() {"SET BIT OPTION"}
                    Values(1) = New String() {"SET_BIT"}
                    ' Bit 3 alone selects between the two CLEI rows: 0 gives row 0, 1 gives row 1.
                    DefineOptions(1, 0) = New Object() {"00001000", "00000000", Color.LimeGreen, "CLEI код не представлен в Таблице 02h"}
                    DefineOptions(1, 1) = New Object() {"00001000", "00001000", Color.LimeGreen, "CLEI код представлен в Таблице 02h"}
                    DefineOptions(1, 2) = New Object() {"00010000", "00000000", Color.Plum, "Включить частотную синхронизацию для подавления эффекта джиттера"}
                    DefineOptions(1, 3) = New Object() {"00010000", "00010000", Color.Plum, "Выключить частотную синхронизацию для подавления эффекта джиттера"}
                    DefineOptions(1, 4) = New Object() {"00100000", "00000000", Color.Ivory, "Модуль с контролем синхронизации и восстановления данных (CDR)"}
                    DefineOptions(1, 5) = New Object() {"00100000", "00100000", Color.Ivory, "Модуль без контроля синхронизации и восстановления данных (CDR)"}
                    ' Rows 6–9 share the two-bit mask 11000000 and list all four settings. Read as
                    ' mask and match, a byte of 0x80 masks to 10000000 and selects row 8, the
                    ' third power level.
                    DefineOptions(1, 6) = New Object() {"11000000", "00000000", Color.Orange, "Модуль с уровнем мощности 1 (макс. рассеиваемая мощность 1,5 Вт)"}
                    DefineOptions(1, 7) = New Object() {"11000000", "01000000", Color.Orange, "Модуль с уровнем мощности 2 (макс. рассеиваемая мощность 2,5 Вт)"}
                    DefineOptions(1, 8) = New Object() {"11000000", "10000000", Color.Orange, "Модуль с уровнем мощности 3 (макс. рассеиваемая мощность 3,5 Вт)"}
                    DefineOptions(1, 9) = New Object() {"11000000", "11000000", Color.Orange, "Модуль с уровнем мощности 4 (макс. рассеиваемая мощность >3,5 Вт)"}

                    ' Connector table is the same as the SFP branch, including the code jump after
                    ' 0C.
                    Options(2) = New String() {"Unknown or Unspecified",
                                                                "SC",
                                                                "Fiber Channel Style1 cooper connector (FC)",
                                                                "Fiber Channel Style2 cooper connector (FC)",
                                                                "BNC/TNC",
                                                                "Fiber Channel coaxial headers",
                                                                "Fiber Jack",
                                                                "LC",
                                                                "MT-RJ",
                                                                "MU",
                                                                "SG",
                                                                "Optical Pigtail",
                                                                "MPOParallel Optic",
                                                                "HSSDC II",
                                                                "Cooper Pigtail",
                                                                "RJ45",
                                                                "Vendor Specific"}
                    ' Must stay the same length as the label array above, 17 entries.
                    Values(2) = New String() {"00",
                                                             "01",
                                                             "02",
                                                             "03",
                                                             "04",
                                                             "05",
                                                             "06",
                                                             "07",
                                                             "08",
                                                             "09",
                                                             "0A",
                                                             "0B",
                                                             "0C",
                                                             "20",
                                                             "21",
                                                             "22",
                                                             ""}
                    ' The label order for byte 3 runs opposite to the SFP branch. Code 80 now maps
                    ' to "10G BASE-SR", where in the SFP tables it maps to "10G BASE-ER".
                    Options(3) = New String() {"Unknown",
                                               "Reserved",
                                               "10G BASE-EW",
                                               "10G BASE-LW",
                                               "10G BASE-SW",
                                               "10G BASE-LRM",
                                               "10G BASE-ER",
                                               "10G BASE-LR",
                                               "10G BASE-SR"}
                    ' The single-bit code list itself is unchanged. Only the meaning of each bit
                    ' moves with the labels.
                    Values(3) = New String() {"00",
                                                             "01",
                                                             "02",
                                                             "04",
                                                             "08",
                                                             "10",
                                                             "20",
                                                             "40",
                                                             "80"}

                    ' Byte 4 defines only the upper four bits here, so there are five entries.
                    ' "1200-SM-LL-L" pairs with code 40.
                    Options(4) = New String() {"Неизвестный или не поддающийся проверке",
                                                "Intermediate Reach 1300 nm FP",
                                                "Extended Reach 1550 nm",
                                                "1200-SM-LL-L",
                                                "ESCON SMF, 1310nm Laser"}
                    ' Codes skip 01–08, and the array is five long, matching the five labels.
                    Values(4) = New String() {"00",
                                               "10",
                                               "20",
                                               "40",
                                               "80"}

                    ' Byte 5 only has the unknown entry, so only a 00 reading finds a label.
                    Options(5) = New String() {"Неизвестный или не поддающийся проверке"}
                    Values(5) = New String() {"00"}

                    ' Byte 6 keeps the full one-label-per-bit layout. "Reserved" holds code 01 so
                    ' "OC-48-LR" lands on 02.
                    Options(6) = New String() {"Неизвестный или не поддающийся проверке",
                                                "Reserved",
                                                "OC-48-LR",
                                                "OC-48-IR",
                                                "OC-48-SR",
                                                "2xFC SMF",
                                                "2xFC MMF",
                                                "1000BASE-LX/1xFC SMF",
                                                "1000BASE-SX / 1xFC MMF"}
                    Values(6) = New String() {"00",
                                              "01",
                                              "02",
                                              "04",
                                              "08",
                                              "10",
                                              "20",
                                              "40",
                                              "80"}

                    ' Byte 7 has seven labels because bits 0 and 1 are not listed. The first label
                    ' after unknown starts at code 04.
                    Options(7) = New String() {"Неизвестный или не поддающийся проверке",
                                                "I-64.5",
                                                "I-64.3",
                                                "I-64.2",
                                                "I-64.2r",
                                                "I-64.1",
                                                "I-64.1r"}
                    ' Starts at 04 after 00, keeping "I-64.5" paired with bit 2.
                    Values(7) = New String() {"00",
                                                "04",
                                                "08",
                                                "10",
                                                "20",
                                                "40",
                                                "80"}

                    ' Byte 8 layout: "Reserved" on code 01, then one label per remaining bit up to
                    ' 80.
                    Options(8) = New String() {"Неизвестный или не поддающийся проверке",
                                                "Reserved",
                                                "S-64.5b",
                                                "S-64.5a",
                                                "S-64.3b",
                                                "S-64.3a",
                                                "S-64.2b",
                                                "S-64.2a",
                                                "S-64.1"}
                    Values(8) = New String() {"00",
                                                "01",
                                                "02",
                                                "04",
                                                "08",
                                                "10",
                                                "20",
                                                "40",
                                                "80"}

                    ' Two "Reserved" placeholders hold codes 01 and 02, so "G.959.1 P1L1-2D2"
                    ' falls on code 04.
                    Options(9) = New String() {"Неизвестный или не поддающийся проверке",
                                                "Reserved",
                                                "Reserved",
                                                "G.959.1 P1L1-2D2",
                                                "L-64.3",
                                                "L-64.2c",
                                                "L-64.2b",
                                                "L-64.2a",
                                                "L-64.1"}
                    Values(9) = New String() {"00",
                                                "01",
                                                "02",
                                                "04",
                                                "08",
                                                "10",
                                                "20",
                                                "40",
                                                "80"}

                    ' Byte 10 lists only bits 5–7 besides unknown.
                    Options(10) = New String() {"Неизвестный или не поддающийся проверке",
                                                "V-64.3",
                                                "V-64.2b",
                                                "V-64.2a"}
                    ' Four codes for four labels. "V-64.2a" pairs with 80.
                    Values(10) = New String() {"00",
                                               "20",
                                               "40",
                                               "80"}

                    ' Encoding byte 11 is bit-coded in this branch: "NRZ" is code 10, against 03
                    ' in the SFP tables. Code reading byte 11 must use the table for the loaded
                    ' family.
                    Options(11) = New String() {"Unspecified",
                                                "RZ",
                                                "NRZ",
                                                "SONET Scrambled",
                                                "8B/10B",
                                                "64B/66B"}
                    ' Single-bit codes from 08 upward. Bits 0–2 have no entries.
                    Values(11) = New String() {"00",
                                               "08",
                                               "10",
                                               "20",
                                               "40",
                                               "80"}

                    ' Byte 19 is decoded purely from bit rows 0–16.
                    Options(19) = New String() {"SET BIT OPTION"}
                    Values(19) = New String() {"SET_BIT"}
                    ' The lower four bits each get a pair of rows, a clear row and a set row, with
                    ' one colour per bit.
                    DefineOptions(19, 0) = New Object() {"00000001", "00000000", Color.LimeGreen, "Передатчик ненастраиваемый"}
                    DefineOptions(19, 1) = New Object() {"00000001", "00000001", Color.LimeGreen, "Передатчик настраиваемый"}
                    DefineOptions(19, 2) = New Object() {"00000010", "00000000", Color.Yellow, "Тип детектора. PIN-детектор"}
                    DefineOptions(19, 3) = New Object() {"00000010", "00000010", Color.Yellow, "Тип детектора. APD-детектор"}
                    DefineOptions(19, 4) = New Object() {"00000100", "00000000", Color.LightBlue, "Охлаждение. Неохлаждаемый передатчик."}
                    DefineOptions(19, 5) = New Object() {"00000100", "00000100", Color.LightBlue, "Охлаждение. Охлаждаемый передатчик."}
                    DefineOptions(19, 6) = New Object() {"00001000", "00000000", Color.Green, "Без контроля длины волны"}
                    DefineOptions(19, 7) = New Object() {"00001000", "00001000", Color.Green, "Активный контроль длины волны"}
                    ' Rows 8–16 share the mask 11110000 and list the upper-nibble settings 0000 to
                    ' 1000. A byte of 0x53 masks to 01010000 and selects row 13 "1550nm DFB". The
                    ' same byte's lower bits pick rows 1, 3, 4 and 6.
                    DefineOptions(19, 8) = New Object() {"11110000", "00000000", Color.Pink, "850nm VCSEL"}
                    DefineOptions(19, 9) = New Object() {"11110000", "00010000", Color.Pink, "1310nm VCSEL"}
                    DefineOptions(19, 10) = New Object() {"11110000", "00100000", Color.Pink, "1550nm VCSEL"}
                    DefineOptions(19, 11) = New Object() {"11110000", "00110000", Color.Pink, "1310nm FP"}
                    DefineOptions(19, 12) = New Object() {"11110000", "01000000", Color.Pink, "1310nm DFB"}
                    DefineOptions(19, 13) = New Object() {"11110000", "01010000", Color.Pink, "1550nm DFB"}
                    DefineOptions(19, 14) = New Object() {"11110000", "01100000", Color.Pink, "1310 nm EML"}
                    DefineOptions(19, 15) = New Object() {"11110000", "01110000", Color.Pink, "1550 nm EML"}
                    DefineOptions(19, 16) = New Object() {"11110000", "10000000", Color.Pink, "Copper or others"}

                    ' Byte 92 defines only bits 4 and 3. Other bits in this byte have no rows.
                    Options(92) = New String() {"SET BIT OPTION"}
                    Values(92) = New String() {"SET_BIT"}
                    ' The pairs are listed bit 4 first, then bit 3, so row order is not tied to
                    ' bit order.
                    DefineOptions(92, 0) = New Object() {"00010000", "00000000", Color.Yellow, "Module Respond to FEC BER; 0 = No BER Support"}
                    DefineOptions(92, 1) = New Object() {"00010000", "00010000", Color.Yellow, "Module Respond to FEC BER; 1 = BER Support"}
                    DefineOptions(92, 2) = New Object() {"00001000", "00000000", Color.Violet, "Received power measurement type; 0 = OMA"}
                    DefineOptions(92, 3) = New Object() {"00001000", "00001000", Color.Violet, "Received power measurement type; 1 = Average Power"}

                    ' Byte 93 covers all eight bits, one pair each, giving rows 0–15.
                    Options(93) = New String() {"SET BIT OPTION"}
                    Values(93) = New String() {"SET_BIT"}
                    ' Rows 2k and 2k+1 describe bit k clear and set. For example, bit 6 set
                    ' selects row 13.
                    DefineOptions(93, 0) = New Object() {"00000001", "00000000", Color.LightPink, "Optional CMU Support Mode NOT ENABLED"}
                    DefineOptions(93, 1) = New Object() {"00000001", "00000001", Color.LightPink, "Optional CMU Support Mode"}
                    DefineOptions(93, 2) = New Object() {"00000010", "00000000", Color.Yellow, "Wavelength tunability NOT implemented"}
                    DefineOptions(93, 3) = New Object() {"00000010", "00000010", Color.Yellow, "Wavelength tunability implemented"}
                    DefineOptions(93, 4) = New Object() {"00000100", "00000000", Color.LightGreen, "Active FEC control functions NOT implemented"}
                    DefineOptions(93, 5) = New Object() {"00000100", "00000100", Color.LightGreen, "Active FEC control functions implemented"}
                    DefineOptions(93, 6) = New Object() {"00001000", "00000000", Color.DarkOrange, "NOT Supports VPS bypassed regulator Mode"}
                    DefineOptions(93, 7) = New Object() {"00001000", "00001000", Color.DarkOrange, "Supports VPS bypassed regulator Mode"}
                    DefineOptions(93, 8) = New Object() {"00010000", "00000000", Color.LightSlateGray, "NOT Supports VPS LV regulator mode"}
                    DefineOptions(93, 9) = New Object() {"00010000", "00010000", Color.LightSlateGray, "Supports VPS LV regulator mode"}
                    DefineOptions(93, 10) = New Object() {"00100000", "00000000", Color.LightYellow, "Optional Soft P_down NOT implemented"}
                    DefineOptions(93, 11) = New Object() {"00100000", "00100000", Color.LightYellow, "Optional Soft P_down implemented"}
                    DefineOptions(93, 12) = New Object() {"01000000", "00000000", Color.Green, "Optional Soft TX_DISABLE NOT implemented"}
                    DefineOptions(93, 13) = New Object() {"01000000", "01000000", Color.Green, "Optional Soft TX_DISABLE implemented"}
                    DefineOptions(93, 14) = New Object() {"10000000", "00000000", Color.Pink, "Module NOT Supports Optional VPS"}
                    DefineOptions(93, 15) = New Object() {"10000000", "10000000", Color.Pink, "Module Supports Optional VPS"}
            End Select
        Catch ex As Exception

        End Try


        ' Reached after a successful load, after an unknown type and after a swallowed exception
        ' alike, so the Boolean carries no status.
        Return True
    End Function

End Class
End Namespace
