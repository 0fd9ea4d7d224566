Imports System.IO

''' <summary>
''' Shows four hallmark images for a randomly chosen row of a year table, takes the user's guess in
''' txtYear and keeps running totals of right and wrong answers. The constructor fills BGMarray and
''' then calls ShowMarks. btnNext calls ShowMarks again for each new question. Leaving txtYear
''' scores the typed year against the row that the last ShowMarks picked. Every data field is
''' Shared, so the table, the current row, the totals and the answer history are shared by all
''' instances of this form and carry over when one instance is closed and another is opened.
''' </summary>
Public Class frmBGHM
Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the lookup table in BGMarray and then shows the first question. InitializeComponent
    ''' must run first because ShowMarks writes to the picture boxes it creates. The table is
    ''' Shared, so each new instance of the form rewrites rows 0 to 226 with the same values rather
    ''' than keeping its own copy.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        BGMarray(0, 0) = "1773" : BGMarray(0, 1) = "BGMS1773" : BGMarray(0, 2) = "BGMC1773" : BGMarray(0, 3) = "" : BGMarray(0, 4) = "A"
        ' Each row holds five columns. Column 0 is the year as text, which is the expected answer.
        ' Columns 1 and 2 are the file name stems of the two images shown to the left of the date
        ' letter. Column 3 is the duty image stem or an empty string. Column 4 is the date letter.
        ' The row index is the year minus 1773, so row 114 is 1887. Columns 1 to 3 are complete
        ' stems, but the letter image name is assembled in ShowMarks from columns 0 and 4.
        BGMarray(1, 0) = "1774" : BGMarray(1, 1) = "BGMS1773" : BGMarray(1, 2) = "BGMC1773" : BGMarray(1, 3) = "" : BGMarray(1, 4) = "B"
        BGMarray(2, 0) = "1775" : BGMarray(2, 1) = "BGMS1773" : BGMarray(2, 2) = "BGMC1773" : BGMarray(2, 3) = "" : BGMarray(2, 4) = "C"
        BGMarray(3, 0) = "1776" : BGMarray(3, 1) = "BGMS1773" : BGMarray(3, 2) = "BGMC1773" : BGMarray(3, 3) = "" : BGMarray(3, 4) = "D"
        BGMarray(4, 0) = "1777" : BGMarray(4, 1) = "BGMS1773" : BGMarray(4, 2) = "BGMC1773" : BGMarray(4, 3) = "" : BGMarray(4, 4) = "E"
        BGMarray(5, 0) = "1778" : BGMarray(5, 1) = "BGMS1773" : BGMarray(5, 2) = "BGMC1773" : BGMarray(5, 3) = "" : BGMarray(5, 4) = "F"
        BGMarray(6, 0) = "1779" : BGMarray(6, 1) = "BGMS1773" : BGMarray(6, 2) = "BGMC1773" : BGMarray(6, 3) = "" : BGMarray(6, 4) = "G"
        BGMarray(7, 0) = "1780" : BGMarray(7, 1) = "BGMS1773" : BGMarray(7, 2) = "BGMC1773" : BGMarray(7, 3) = "" : BGMarray(7, 4) = "H"
        BGMarray(8, 0) = "1781" : BGMarray(8, 1) = "BGMS1773" : BGMarray(8, 2) = "BGMC1773" : BGMarray(8, 3) = "" : BGMarray(8, 4) = "I"
        BGMarray(9, 0) = "1782" : BGMarray(9, 1) = "BGMS1773" : BGMarray(9, 2) = "BGMC1773" : BGMarray(9, 3) = "" : BGMarray(9, 4) = "K"
        BGMarray(10, 0) = "1783" : BGMarray(10, 1) = "BGMS1773" : BGMarray(10, 2) = "BGMC1773" : BGMarray(10, 3) = "" : BGMarray(10, 4) = "L"
        ' From row 11 (1784) column 3 carries a duty image stem. Rows 0 to 10 leave it empty, and
        ' for them ShowMarks ends up in the duty catch, which clears the duty picture.
        BGMarray(11, 0) = "1784" : BGMarray(11, 1) = "BGMS1773" : BGMarray(11, 2) = "BGMC1773" : BGMarray(11, 3) = "BGMD1784" : BGMarray(11, 4) = "M"
        BGMarray(12, 0) = "1785" : BGMarray(12, 1) = "BGMS1773" : BGMarray(12, 2) = "BGMC1773" : BGMarray(12, 3) = "BGMD1784" : BGMarray(12, 4) = "N"
        BGMarray(13, 0) = "1786" : BGMarray(13, 1) = "BGMS1773" : BGMarray(13, 2) = "BGMC1773" : BGMarray(13, 3) = "BGMD1786" : BGMarray(13, 4) = "O"
        BGMarray(14, 0) = "1787" : BGMarray(14, 1) = "BGMS1773" : BGMarray(14, 2) = "BGMC1773" : BGMarray(14, 3) = "BGMD1786" : BGMarray(14, 4) = "P"
        BGMarray(15, 0) = "1788" : BGMarray(15, 1) = "BGMS1773" : BGMarray(15, 2) = "BGMC1773" : BGMarray(15, 3) = "BGMD1786" : BGMarray(15, 4) = "Q"
        BGMarray(16, 0) = "1789" : BGMarray(16, 1) = "BGMS1773" : BGMarray(16, 2) = "BGMC1773" : BGMarray(16, 3) = "BGMD1786" : BGMarray(16, 4) = "R"
        BGMarray(17, 0) = "1790" : BGMarray(17, 1) = "BGMS1773" : BGMarray(17, 2) = "BGMC1773" : BGMarray(17, 3) = "BGMD1786" : BGMarray(17, 4) = "S"
        BGMarray(18, 0) = "1791" : BGMarray(18, 1) = "BGMS1773" : BGMarray(18, 2) = "BGMC1773" : BGMarray(18, 3) = "BGMD1786" : BGMarray(18, 4) = "T"
        BGMarray(19, 0) = "1792" : BGMarray(19, 1) = "BGMS1773" : BGMarray(19, 2) = "BGMC1773" : BGMarray(19, 3) = "BGMD1786" : BGMarray(19, 4) = "U"
        BGMarray(20, 0) = "1793" : BGMarray(20, 1) = "BGMS1773" : BGMarray(20, 2) = "BGMC1773" : BGMarray(20, 3) = "BGMD1786" : BGMarray(20, 4) = "V"
        BGMarray(21, 0) = "1794" : BGMarray(21, 1) = "BGMS1773" : BGMarray(21, 2) = "BGMC1773" : BGMarray(21, 3) = "BGMD1786" : BGMarray(21, 4) = "W"
        BGMarray(22, 0) = "1795" : BGMarray(22, 1) = "BGMS1773" : BGMarray(22, 2) = "BGMC1773" : BGMarray(22, 3) = "BGMD1786" : BGMarray(22, 4) = "X"
        BGMarray(23, 0) = "1796" : BGMarray(23, 1) = "BGMS1773" : BGMarray(23, 2) = "BGMC1773" : BGMarray(23, 3) = "BGMD1786" : BGMarray(23, 4) = "Y"
        BGMarray(24, 0) = "1797" : BGMarray(24, 1) = "BGMS1773" : BGMarray(24, 2) = "BGMC1773" : BGMarray(24, 3) = "BGMD1786" : BGMarray(24, 4) = "Z"
        ' The letter in column 4 restarts at A here for 1798, so the same letter appears in many
        ' rows. Only column 0 is unique per row, and that is the value the answer is checked
        ' against.
        BGMarray(25, 0) = "1798" : BGMarray(25, 1) = "BGMS1773" : BGMarray(25, 2) = "BGMC1773" : BGMarray(25, 3) = "BGMD1786" : BGMarray(25, 4) = "A"
        BGMarray(26, 0) = "1799" : BGMarray(26, 1) = "BGMS1773" : BGMarray(26, 2) = "BGMC1773" : BGMarray(26, 3) = "BGMD1786" : BGMarray(26, 4) = "B"
        BGMarray(27, 0) = "1800" : BGMarray(27, 1) = "BGMS1773" : BGMarray(27, 2) = "BGMC1773" : BGMarray(27, 3) = "BGMD1786" : BGMarray(27, 4) = "C"
        BGMarray(28, 0) = "1801" : BGMarray(28, 1) = "BGMS1773" : BGMarray(28, 2) = "BGMC1773" : BGMarray(28, 3) = "BGMD1786" : BGMarray(28, 4) = "D"
        BGMarray(29, 0) = "1802" : BGMarray(29, 1) = "BGMS1773" : BGMarray(29, 2) = "BGMC1773" : BGMarray(29, 3) = "BGMD1786" : BGMarray(29, 4) = "E"
        BGMarray(30, 0) = "1803" : BGMarray(30, 1) = "BGMS1773" : BGMarray(30, 2) = "BGMC1773" : BGMarray(30, 3) = "BGMD1786" : BGMarray(30, 4) = "F"
        BGMarray(31, 0) = "1804" : BGMarray(31, 1) = "BGMS1773" : BGMarray(31, 2) = "BGMC1773" : BGMarray(31, 3) = "BGMD1786" : BGMarray(31, 4) = "G"
        BGMarray(32, 0) = "1805" : BGMarray(32, 1) = "BGMS1773" : BGMarray(32, 2) = "BGMC1773" : BGMarray(32, 3) = "BGMD1786" : BGMarray(32, 4) = "H"
        BGMarray(33, 0) = "1806" : BGMarray(33, 1) = "BGMS1773" : BGMarray(33, 2) = "BGMC1773" : BGMarray(33, 3) = "BGMD1786" : BGMarray(33, 4) = "I"
        BGMarray(34, 0) = "1807" : BGMarray(34, 1) = "BGMS1773" : BGMarray(34, 2) = "BGMC1773" : BGMarray(34, 3) = "BGMD1786" : BGMarray(34, 4) = "J"
        BGMarray(35, 0) = "1808" : BGMarray(35, 1) = "BGMS1773" : BGMarray(35, 2) = "BGMC1773" : BGMarray(35, 3) = "BGMD1786" : BGMarray(35, 4) = "K"
        BGMarray(36, 0) = "1809" : BGMarray(36, 1) = "BGMS1773" : BGMarray(36, 2) = "BGMC1773" : BGMarray(36, 3) = "BGMD1786" : BGMarray(36, 4) = "L"
        BGMarray(37, 0) = "1810" : BGMarray(37, 1) = "BGMS1773" : BGMarray(37, 2) = "BGMC1773" : BGMarray(37, 3) = "BGMD1786" : BGMarray(37, 4) = "M"
        BGMarray(38, 0) = "1811" : BGMarray(38, 1) = "BGMS1773" : BGMarray(38, 2) = "BGMC1773" : BGMarray(38, 3) = "BGMD1786" : BGMarray(38, 4) = "N"
        BGMarray(39, 0) = "1812" : BGMarray(39, 1) = "BGMS1773" : BGMarray(39, 2) = "BGMC1773" : BGMarray(39, 3) = "BGMD1786" : BGMarray(39, 4) = "O"
        BGMarray(40, 0) = "1813" : BGMarray(40, 1) = "BGMS1773" : BGMarray(40, 2) = "BGMC1773" : BGMarray(40, 3) = "BGMD1786" : BGMarray(40, 4) = "P"
        BGMarray(41, 0) = "1814" : BGMarray(41, 1) = "BGMS1773" : BGMarray(41, 2) = "BGMC1773" : BGMarray(41, 3) = "BGMD1786" : BGMarray(41, 4) = "Q"
        BGMarray(42, 0) = "1815" : BGMarray(42, 1) = "BGMS1773" : BGMarray(42, 2) = "BGMC1773" : BGMarray(42, 3) = "BGMD1786" : BGMarray(42, 4) = "R"
        BGMarray(43, 0) = "1816" : BGMarray(43, 1) = "BGMS1773" : BGMarray(43, 2) = "BGMC1773" : BGMarray(43, 3) = "BGMD1786" : BGMarray(43, 4) = "S"
        BGMarray(44, 0) = "1817" : BGMarray(44, 1) = "BGMS1773" : BGMarray(44, 2) = "BGMC1773" : BGMarray(44, 3) = "BGMD1786" : BGMarray(44, 4) = "T"
        BGMarray(45, 0) = "1818" : BGMarray(45, 1) = "BGMS1773" : BGMarray(45, 2) = "BGMC1773" : BGMarray(45, 3) = "BGMD1786" : BGMarray(45, 4) = "U"
        BGMarray(46, 0) = "1819" : BGMarray(46, 1) = "BGMS1773" : BGMarray(46, 2) = "BGMC1773" : BGMarray(46, 3) = "BGMD1786" : BGMarray(46, 4) = "V"
        BGMarray(47, 0) = "1820" : BGMarray(47, 1) = "BGMS1773" : BGMarray(47, 2) = "BGMC1773" : BGMarray(47, 3) = "BGMD1786" : BGMarray(47, 4) = "W"
        BGMarray(48, 0) = "1821" : BGMarray(48, 1) = "BGMS1773" : BGMarray(48, 2) = "BGMC1773" : BGMarray(48, 3) = "BGMD1786" : BGMarray(48, 4) = "X"
        BGMarray(49, 0) = "1822" : BGMarray(49, 1) = "BGMS1773" : BGMarray(49, 2) = "BGMC1773" : BGMarray(49, 3) = "BGMD1786" : BGMarray(49, 4) = "Y"
        BGMarray(50, 0) = "1823" : BGMarray(50, 1) = "BGMS1773" : BGMarray(50, 2) = "BGMC1773" : BGMarray(50, 3) = "BGMD1786" : BGMarray(50, 4) = "Z"
        BGMarray(51, 0) = "1824" : BGMarray(51, 1) = "BGMS1773" : BGMarray(51, 2) = "BGMC1773" : BGMarray(51, 3) = "BGMD1786" : BGMarray(51, 4) = "A"
        BGMarray(52, 0) = "1825" : BGMarray(52, 1) = "BGMS1773" : BGMarray(52, 2) = "BGMC1773" : BGMarray(52, 3) = "BGMD1786" : BGMarray(52, 4) = "B"
        BGMarray(53, 0) = "1826" : BGMarray(53, 1) = "BGMS1773" : BGMarray(53, 2) = "BGMC1773" : BGMarray(53, 3) = "BGMD1786" : BGMarray(53, 4) = "C"
        BGMarray(54, 0) = "1827" : BGMarray(54, 1) = "BGMS1773" : BGMarray(54, 2) = "BGMC1773" : BGMarray(54, 3) = "BGMD1786" : BGMarray(54, 4) = "D"
        BGMarray(55, 0) = "1828" : BGMarray(55, 1) = "BGMS1773" : BGMarray(55, 2) = "BGMC1773" : BGMarray(55, 3) = "BGMD1786" : BGMarray(55, 4) = "E"
        BGMarray(56, 0) = "1829" : BGMarray(56, 1) = "BGMS1773" : BGMarray(56, 2) = "BGMC1773" : BGMarray(56, 3) = "BGMD1786" : BGMarray(56, 4) = "F"
        BGMarray(57, 0) = "1830" : BGMarray(57, 1) = "BGMS1773" : BGMarray(57, 2) = "BGMC1773" : BGMarray(57, 3) = "BGMD1786" : BGMarray(57, 4) = "G"
        BGMarray(58, 0) = "1831" : BGMarray(58, 1) = "BGMS1773" : BGMarray(58, 2) = "BGMC1773" : BGMarray(58, 3) = "BGMD1786" : BGMarray(58, 4) = "H"
        BGMarray(59, 0) = "1832" : BGMarray(59, 1) = "BGMS1773" : BGMarray(59, 2) = "BGMC1773" : BGMarray(59, 3) = "BGMD1786" : BGMarray(59, 4) = "I"
        BGMarray(60, 0) = "1833" : BGMarray(60, 1) = "BGMS1773" : BGMarray(60, 2) = "BGMC1773" : BGMarray(60, 3) = "BGMD1786" : BGMarray(60, 4) = "K"
        BGMarray(61, 0) = "1834" : BGMarray(61, 1) = "BGMS1773" : BGMarray(61, 2) = "BGMC1773" : BGMarray(61, 3) = "BGMD1834" : BGMarray(61, 4) = "L"
        BGMarray(62, 0) = "1835" : BGMarray(62, 1) = "BGMS1773" : BGMarray(62, 2) = "BGMC1773" : BGMarray(62, 3) = "BGMD1834" : BGMarray(62, 4) = "M"
        BGMarray(63, 0) = "1836" : BGMarray(63, 1) = "BGMS1773" : BGMarray(63, 2) = "BGMC1773" : BGMarray(63, 3) = "BGMD1834" : BGMarray(63, 4) = "N"
        BGMarray(64, 0) = "1837" : BGMarray(64, 1) = "BGMS1773" : BGMarray(64, 2) = "BGMC1773" : BGMarray(64, 3) = "BGMD1834" : BGMarray(64, 4) = "O"
        BGMarray(65, 0) = "1838" : BGMarray(65, 1) = "BGMS1773" : BGMarray(65, 2) = "BGMC1773" : BGMarray(65, 3) = "BGMD1838" : BGMarray(65, 4) = "P"
        BGMarray(66, 0) = "1839" : BGMarray(66, 1) = "BGMS1773" : BGMarray(66, 2) = "BGMC1773" : BGMarray(66, 3) = "BGMD1838" : BGMarray(66, 4) = "Q"
        BGMarray(67, 0) = "1840" : BGMarray(67, 1) = "BGMS1773" : BGMarray(67, 2) = "BGMC1773" : BGMarray(67, 3) = "BGMD1838" : BGMarray(67, 4) = "R"
        BGMarray(68, 0) = "1841" : BGMarray(68, 1) = "BGMS1773" : BGMarray(68, 2) = "BGMC1773" : BGMarray(68, 3) = "BGMD1838" : BGMarray(68, 4) = "S"
        BGMarray(69, 0) = "1842" : BGMarray(69, 1) = "BGMS1773" : BGMarray(69, 2) = "BGMC1773" : BGMarray(69, 3) = "BGMD1838" : BGMarray(69, 4) = "T"
        BGMarray(70, 0) = "1843" : BGMarray(70, 1) = "BGMS1773" : BGMarray(70, 2) = "BGMC1773" : BGMarray(70, 3) = "BGMD1838" : BGMarray(70, 4) = "U"
        BGMarray(71, 0) = "1844" : BGMarray(71, 1) = "BGMS1773" : BGMarray(71, 2) = "BGMC1773" : BGMarray(71, 3) = "BGMD1838" : BGMarray(71, 4) = "V"
        BGMarray(72, 0) = "1845" : BGMarray(72, 1) = "BGMS1773" : BGMarray(72, 2) = "BGMC1773" : BGMarray(72, 3) = "BGMD1838" : BGMarray(72, 4) = "W"
        BGMarray(73, 0) = "1846" : BGMarray(73, 1) = "BGMS1773" : BGMarray(73, 2) = "BGMC1773" : BGMarray(73, 3) = "BGMD1838" : BGMarray(73, 4) = "X"
        BGMarray(74, 0) = "1847" : BGMarray(74, 1) = "BGMS1773" : BGMarray(74, 2) = "BGMC1773" : BGMarray(74, 3) = "BGMD1838" : BGMarray(74, 4) = "Y"
        BGMarray(75, 0) = "1848" : BGMarray(75, 1) = "BGMS1773" : BGMarray(75, 2) = "BGMC1773" : BGMarray(75, 3) = "BGMD1838" : BGMarray(75, 4) = "Z"
        BGMarray(76, 0) = "1849" : BGMarray(76, 1) = "BGMS1773" : BGMarray(76, 2) = "BGMC1849" : BGMarray(76, 3) = "BGMD1838" : BGMarray(76, 4) = "A"
        BGMarray(77, 0) = "1850" : BGMarray(77, 1) = "BGMS1773" : BGMarray(77, 2) = "BGMC1849" : BGMarray(77, 3) = "BGMD1838" : BGMarray(77, 4) = "B"
        BGMarray(78, 0) = "1851" : BGMarray(78, 1) = "BGMS1773" : BGMarray(78, 2) = "BGMC1849" : BGMarray(78, 3) = "BGMD1838" : BGMarray(78, 4) = "C"
        BGMarray(79, 0) = "1852" : BGMarray(79, 1) = "BGMS1773" : BGMarray(79, 2) = "BGMC1849" : BGMarray(79, 3) = "BGMD1838" : BGMarray(79, 4) = "D"
        BGMarray(80, 0) = "1853" : BGMarray(80, 1) = "BGMS1773" : BGMarray(80, 2) = "BGMC1849" : BGMarray(80, 3) = "BGMD1838" : BGMarray(80, 4) = "E"
        BGMarray(81, 0) = "1854" : BGMarray(81, 1) = "BGMS1773" : BGMarray(81, 2) = "BGMC1849" : BGMarray(81, 3) = "BGMD1838" : BGMarray(81, 4) = "F"
        BGMarray(82, 0) = "1855" : BGMarray(82, 1) = "BGMS1773" : BGMarray(82, 2) = "BGMC1849" : BGMarray(82, 3) = "BGMD1838" : BGMarray(82, 4) = "G"
        BGMarray(83, 0) = "1856" : BGMarray(83, 1) = "BGMS1773" : BGMarray(83, 2) = "BGMC1849" : BGMarray(83, 3) = "BGMD1838" : BGMarray(83, 4) = "H"
        BGMarray(84, 0) = "1857" : BGMarray(84, 1) = "BGMS1773" : BGMarray(84, 2) = "BGMC1849" : BGMarray(84, 3) = "BGMD1838" : BGMarray(84, 4) = "I"
        BGMarray(85, 0) = "1858" : BGMarray(85, 1) = "BGMS1773" : BGMarray(85, 2) = "BGMC1849" : BGMarray(85, 3) = "BGMD1838" : BGMarray(85, 4) = "J"
        BGMarray(86, 0) = "1859" : BGMarray(86, 1) = "BGMS1773" : BGMarray(86, 2) = "BGMC1849" : BGMarray(86, 3) = "BGMD1838" : BGMarray(86, 4) = "K"
        BGMarray(87, 0) = "1860" : BGMarray(87, 1) = "BGMS1773" : BGMarray(87, 2) = "BGMC1849" : BGMarray(87, 3) = "BGMD1838" : BGMarray(87, 4) = "L"
        BGMarray(88, 0) = "1861" : BGMarray(88, 1) = "BGMS1773" : BGMarray(88, 2) = "BGMC1849" : BGMarray(88, 3) = "BGMD1838" : BGMarray(88, 4) = "M"
        BGMarray(89, 0) = "1862" : BGMarray(89, 1) = "BGMS1773" : BGMarray(89, 2) = "BGMC1849" : BGMarray(89, 3) = "BGMD1838" : BGMarray(89, 4) = "N"
        BGMarray(90, 0) = "1863" : BGMarray(90, 1) = "BGMS1773" : BGMarray(90, 2) = "BGMC1849" : BGMarray(90, 3) = "BGMD1838" : BGMarray(90, 4) = "O"
        BGMarray(91, 0) = "1864" : BGMarray(91, 1) = "BGMS1773" : BGMarray(91, 2) = "BGMC1849" : BGMarray(91, 3) = "BGMD1838" : BGMarray(91, 4) = "P"
        BGMarray(92, 0) = "1865" : BGMarray(92, 1) = "BGMS1773" : BGMarray(92, 2) = "BGMC1849" : BGMarray(92, 3) = "BGMD1838" : BGMarray(92, 4) = "Q"
        BGMarray(93, 0) = "1866" : BGMarray(93, 1) = "BGMS1773" : BGMarray(93, 2) = "BGMC1849" : BGMarray(93, 3) = "BGMD1838" : BGMarray(93, 4) = "R"
        BGMarray(94, 0) = "1867" : BGMarray(94, 1) = "BGMS1773" : BGMarray(94, 2) = "BGMC1849" : BGMarray(94, 3) = "BGMD1838" : BGMarray(94, 4) = "S"
        BGMarray(95, 0) = "1868" : BGMarray(95, 1) = "BGMS1773" : BGMarray(95, 2) = "BGMC1849" : BGMarray(95, 3) = "BGMD1838" : BGMarray(95, 4) = "T"
        BGMarray(96, 0) = "1869" : BGMarray(96, 1) = "BGMS1773" : BGMarray(96, 2) = "BGMC1849" : BGMarray(96, 3) = "BGMD1838" : BGMarray(96, 4) = "U"
        BGMarray(97, 0) = "1870" : BGMarray(97, 1) = "BGMS1773" : BGMarray(97, 2) = "BGMC1849" : BGMarray(97, 3) = "BGMD1838" : BGMarray(97, 4) = "V"
        BGMarray(98, 0) = "1871" : BGMarray(98, 1) = "BGMS1773" : BGMarray(98, 2) = "BGMC1849" : BGMarray(98, 3) = "BGMD1838" : BGMarray(98, 4) = "W"
        BGMarray(99, 0) = "1872" : BGMarray(99, 1) = "BGMS1773" : BGMarray(99, 2) = "BGMC1849" : BGMarray(99, 3) = "BGMD1838" : BGMarray(99, 4) = "X"
        BGMarray(100, 0) = "1873" : BGMarray(100, 1) = "BGMS1773" : BGMarray(100, 2) = "BGMC1849" : BGMarray(100, 3) = "BGMD1838" : BGMarray(100, 4) = "Y"
        BGMarray(101, 0) = "1874" : BGMarray(101, 1) = "BGMS1773" : BGMarray(101, 2) = "BGMC1849" : BGMarray(101, 3) = "BGMD1838" : BGMarray(101, 4) = "Z"
        ' Column 1 switches to the BGMS1875 stem from row 102 (1875). Stems change only at the row
        ' where a new value first appears and are then repeated in every later row until the next
        ' change, so editing one period means editing every row in it.
        BGMarray(102, 0) = "1875" : BGMarray(102, 1) = "BGMS1875" : BGMarray(102, 2) = "BGMC1849" : BGMarray(102, 3) = "BGMD1838" : BGMarray(102, 4) = "A"
        BGMarray(103, 0) = "1876" : BGMarray(103, 1) = "BGMS1875" : BGMarray(103, 2) = "BGMC1849" : BGMarray(103, 3) = "BGMD1838" : BGMarray(103, 4) = "B"
        BGMarray(104, 0) = "1877" : BGMarray(104, 1) = "BGMS1875" : BGMarray(104, 2) = "BGMC1849" : BGMarray(104, 3) = "BGMD1838" : BGMarray(104, 4) = "C"
        BGMarray(105, 0) = "1878" : BGMarray(105, 1) = "BGMS1875" : BGMarray(105, 2) = "BGMC1849" : BGMarray(105, 3) = "BGMD1838" : BGMarray(105, 4) = "D"
        BGMarray(106, 0) = "1879" : BGMarray(106, 1) = "BGMS1875" : BGMarray(106, 2) = "BGMC1849" : BGMarray(106, 3) = "BGMD1838" : BGMarray(106, 4) = "E"
        BGMarray(107, 0) = "1880" : BGMarray(107, 1) = "BGMS1875" : BGMarray(107, 2) = "BGMC1849" : BGMarray(107, 3) = "BGMD1838" : BGMarray(107, 4) = "F"
        BGMarray(108, 0) = "1881" : BGMarray(108, 1) = "BGMS1875" : BGMarray(108, 2) = "BGMC1849" : BGMarray(108, 3) = "BGMD1838" : BGMarray(108, 4) = "G"
        BGMarray(109, 0) = "1882" : BGMarray(109, 1) = "BGMS1875" : BGMarray(109, 2) = "BGMC1849" : BGMarray(109, 3) = "BGMD1838" : BGMarray(109, 4) = "H"
        BGMarray(110, 0) = "1883" : BGMarray(110, 1) = "BGMS1875" : BGMarray(110, 2) = "BGMC1849" : BGMarray(110, 3) = "BGMD1838" : BGMarray(110, 4) = "I"
        BGMarray(111, 0) = "1884" : BGMarray(111, 1) = "BGMS1875" : BGMarray(111, 2) = "BGMC1849" : BGMarray(111, 3) = "BGMD1838" : BGMarray(111, 4) = "K"
        BGMarray(112, 0) = "1885" : BGMarray(112, 1) = "BGMS1875" : BGMarray(112, 2) = "BGMC1849" : BGMarray(112, 3) = "BGMD1838" : BGMarray(112, 4) = "L"
        BGMarray(113, 0) = "1886" : BGMarray(113, 1) = "BGMS1875" : BGMarray(113, 2) = "BGMC1849" : BGMarray(113, 3) = "BGMD1838" : BGMarray(113, 4) = "M"
        BGMarray(114, 0) = "1887" : BGMarray(114, 1) = "BGMS1875" : BGMarray(114, 2) = "BGMC1849" : BGMarray(114, 3) = "BGMD1838" : BGMarray(114, 4) = "N"
        BGMarray(115, 0) = "1888" : BGMarray(115, 1) = "BGMS1875" : BGMarray(115, 2) = "BGMC1849" : BGMarray(115, 3) = "BGMD1838" : BGMarray(115, 4) = "O"
        BGMarray(116, 0) = "1889" : BGMarray(116, 1) = "BGMS1875" : BGMarray(116, 2) = "BGMC1849" : BGMarray(116, 3) = "BGMD1838" : BGMarray(116, 4) = "P"
        BGMarray(117, 0) = "1890" : BGMarray(117, 1) = "BGMS1875" : BGMarray(117, 2) = "BGMC1849" : BGMarray(117, 3) = "BGMD1838" : BGMarray(117, 4) = "Q"
        ' From row 118 (1891) column 3 is empty for every remaining row, so no duty image is shown
        ' for any later year.
        BGMarray(118, 0) = "1891" : BGMarray(118, 1) = "BGMS1891" : BGMarray(118, 2) = "BGMC1849" : BGMarray(118, 3) = "" : BGMarray(118, 4) = "R"
        BGMarray(119, 0) = "1892" : BGMarray(119, 1) = "BGMS1891" : BGMarray(119, 2) = "BGMC1849" : BGMarray(119, 3) = "" : BGMarray(119, 4) = "S"
        BGMarray(120, 0) = "1893" : BGMarray(120, 1) = "BGMS1891" : BGMarray(120, 2) = "BGMC1849" : BGMarray(120, 3) = "" : BGMarray(120, 4) = "T"
        BGMarray(121, 0) = "1894" : BGMarray(121, 1) = "BGMS1891" : BGMarray(121, 2) = "BGMC1849" : BGMarray(121, 3) = "" : BGMarray(121, 4) = "U"
        BGMarray(122, 0) = "1895" : BGMarray(122, 1) = "BGMS1891" : BGMarray(122, 2) = "BGMC1849" : BGMarray(122, 3) = "" : BGMarray(122, 4) = "V"
        BGMarray(123, 0) = "1896" : BGMarray(123, 1) = "BGMS1891" : BGMarray(123, 2) = "BGMC1849" : BGMarray(123, 3) = "" : BGMarray(123, 4) = "W"
        BGMarray(124, 0) = "1897" : BGMarray(124, 1) = "BGMS1891" : BGMarray(124, 2) = "BGMC1849" : BGMarray(124, 3) = "" : BGMarray(124, 4) = "X"
        BGMarray(125, 0) = "1898" : BGMarray(125, 1) = "BGMS1891" : BGMarray(125, 2) = "BGMC1849" : BGMarray(125, 3) = "" : BGMarray(125, 4) = "Y"
        BGMarray(126, 0) = "1899" : BGMarray(126, 1) = "BGMS1891" : BGMarray(126, 2) = "BGMC1849" : BGMarray(126, 3) = "" : BGMarray(126, 4) = "Z"
        ' From row 127 (1900) onward, column 1 holds stems beginning BGMC and column 2 holds stems
        ' beginning BGMS. ShowMarks still loads column 1 into pctCity and column 2 into
        ' pctStandard whatever the prefix.
        BGMarray(127, 0) = "1900" : BGMarray(127, 1) = "BGMC1900" : BGMarray(127, 2) = "BGMS1900" : BGMarray(127, 3) = "" : BGMarray(127, 4) = "A"
        BGMarray(128, 0) = "1901" : BGMarray(128, 1) = "BGMC1900" : BGMarray(128, 2) = "BGMS1900" : BGMarray(128, 3) = "" : BGMarray(128, 4) = "B"
        BGMarray(129, 0) = "1902" : BGMarray(129, 1) = "BGMC1900" : BGMarray(129, 2) = "BGMS1900" : BGMarray(129, 3) = "" : BGMarray(129, 4) = "C"
        BGMarray(130, 0) = "1903" : BGMarray(130, 1) = "BGMC1900" : BGMarray(130, 2) = "BGMS1900" : BGMarray(130, 3) = "" : BGMarray(130, 4) = "D"
        BGMarray(131, 0) = "1904" : BGMarray(131, 1) = "BGMC1900" : BGMarray(131, 2) = "BGMS1900" : BGMarray(131, 3) = "" : BGMarray(131, 4) = "E"
        BGMarray(132, 0) = "1905" : BGMarray(132, 1) = "BGMC1900" : BGMarray(132, 2) = "BGMS1900" : BGMarray(132, 3) = "" : BGMarray(132, 4) = "F"
        BGMarray(133, 0) = "1906" : BGMarray(133, 1) = "BGMC1900" : BGMarray(133, 2) = "BGMS1900" : BGMarray(133, 3) = "" : BGMarray(133, 4) = "G"
        BGMarray(134, 0) = "1907" : BGMarray(134, 1) = "BGMC1900" : BGMarray(134, 2) = "BGMS1900" : BGMarray(134, 3) = "" : BGMarray(134, 4) = "H"
        BGMarray(135, 0) = "1908" : BGMarray(135, 1) = "BGMC1900" : BGMarray(135, 2) = "BGMS1900" : BGMarray(135, 3) = "" : BGMarray(135, 4) = "I"
        BGMarray(136, 0) = "1909" : BGMarray(136, 1) = "BGMC1900" : BGMarray(136, 2) = "BGMS1900" : BGMarray(136, 3) = "" : BGMarray(136, 4) = "K"
        BGMarray(137, 0) = "1910" : BGMarray(137, 1) = "BGMC1900" : BGMarray(137, 2) = "BGMS1900" : BGMarray(137, 3) = "" : BGMarray(137, 4) = "L"
        BGMarray(138, 0) = "1911" : BGMarray(138, 1) = "BGMC1900" : BGMarray(138, 2) = "BGMS1900" : BGMarray(138, 3) = "" : BGMarray(138, 4) = "M"
        BGMarray(139, 0) = "1912" : BGMarray(139, 1) = "BGMC1900" : BGMarray(139, 2) = "BGMS1900" : BGMarray(139, 3) = "" : BGMarray(139, 4) = "N"
        BGMarray(140, 0) = "1913" : BGMarray(140, 1) = "BGMC1900" : BGMarray(140, 2) = "BGMS1900" : BGMarray(140, 3) = "" : BGMarray(140, 4) = "O"
        BGMarray(141, 0) = "1914" : BGMarray(141, 1) = "BGMC1900" : BGMarray(141, 2) = "BGMS1900" : BGMarray(141, 3) = "" : BGMarray(141, 4) = "P"
        BGMarray(142, 0) = "1915" : BGMarray(142, 1) = "BGMC1900" : BGMarray(142, 2) = "BGMS1900" : BGMarray(142, 3) = "" : BGMarray(142, 4) = "Q"
        BGMarray(143, 0) = "1916" : BGMarray(143, 1) = "BGMC1900" : BGMarray(143, 2) = "BGMS1900" : BGMarray(143, 3) = "" : BGMarray(143, 4) = "R"
        BGMarray(144, 0) = "1917" : BGMarray(144, 1) = "BGMC1900" : BGMarray(144, 2) = "BGMS1900" : BGMarray(144, 3) = "" : BGMarray(144, 4) = "S"
        BGMarray(145, 0) = "1918" : BGMarray(145, 1) = "BGMC1900" : BGMarray(145, 2) = "BGMS1900" : BGMarray(145, 3) = "" : BGMarray(145, 4) = "T"
        BGMarray(146, 0) = "1919" : BGMarray(146, 1) = "BGMC1900" : BGMarray(146, 2) = "BGMS1900" : BGMarray(146, 3) = "" : BGMarray(146, 4) = "U"
        BGMarray(147, 0) = "1920" : BGMarray(147, 1) = "BGMC1900" : BGMarray(147, 2) = "BGMS1900" : BGMarray(147, 3) = "" : BGMarray(147, 4) = "V"
        BGMarray(148, 0) = "1921" : BGMarray(148, 1) = "BGMC1900" : BGMarray(148, 2) = "BGMS1900" : BGMarray(148, 3) = "" : BGMarray(148, 4) = "W"
        BGMarray(149, 0) = "1922" : BGMarray(149, 1) = "BGMC1900" : BGMarray(149, 2) = "BGMS1900" : BGMarray(149, 3) = "" : BGMarray(149, 4) = "X"
        BGMarray(150, 0) = "1923" : BGMarray(150, 1) = "BGMC1900" : BGMarray(150, 2) = "BGMS1900" : BGMarray(150, 3) = "" : BGMarray(150, 4) = "Y"
        BGMarray(151, 0) = "1924" : BGMarray(151, 1) = "BGMC1900" : BGMarray(151, 2) = "BGMS1900" : BGMarray(151, 3) = "" : BGMarray(151, 4) = "Z"
        BGMarray(152, 0) = "1925" : BGMarray(152, 1) = "BGMC1900" : BGMarray(152, 2) = "BGMS1900" : BGMarray(152, 3) = "" : BGMarray(152, 4) = "A"
        BGMarray(153, 0) = "1926" : BGMarray(153, 1) = "BGMC1900" : BGMarray(153, 2) = "BGMS1900" : BGMarray(153, 3) = "" : BGMarray(153, 4) = "B"
        BGMarray(154, 0) = "1927" : BGMarray(154, 1) = "BGMC1900" : BGMarray(154, 2) = "BGMS1900" : BGMarray(154, 3) = "" : BGMarray(154, 4) = "C"
        BGMarray(155, 0) = "1928" : BGMarray(155, 1) = "BGMC1900" : BGMarray(155, 2) = "BGMS1900" : BGMarray(155, 3) = "" : BGMarray(155, 4) = "D"
        BGMarray(156, 0) = "1929" : BGMarray(156, 1) = "BGMC1900" : BGMarray(156, 2) = "BGMS1900" : BGMarray(156, 3) = "" : BGMarray(156, 4) = "E"
        BGMarray(157, 0) = "1930" : BGMarray(157, 1) = "BGMC1900" : BGMarray(157, 2) = "BGMS1900" : BGMarray(157, 3) = "" : BGMarray(157, 4) = "F"
        BGMarray(158, 0) = "1931" : BGMarray(158, 1) = "BGMC1900" : BGMarray(158, 2) = "BGMS1900" : BGMarray(158, 3) = "" : BGMarray(158, 4) = "G"
        BGMarray(159, 0) = "1932" : BGMarray(159, 1) = "BGMC1900" : BGMarray(159, 2) = "BGMS1900" : BGMarray(159, 3) = "" : BGMarray(159, 4) = "H"
        BGMarray(160, 0) = "1933" : BGMarray(160, 1) = "BGMC1900" : BGMarray(160, 2) = "BGMS1900" : BGMarray(160, 3) = "" : BGMarray(160, 4) = "J"
        BGMarray(161, 0) = "1934" : BGMarray(161, 1) = "BGMC1900" : BGMarray(161, 2) = "BGMS1900" : BGMarray(161, 3) = "" : BGMarray(161, 4) = "K"
        BGMarray(162, 0) = "1935" : BGMarray(162, 1) = "BGMC1900" : BGMarray(162, 2) = "BGMS1900" : BGMarray(162, 3) = "" : BGMarray(162, 4) = "L"
        BGMarray(163, 0) = "1936" : BGMarray(163, 1) = "BGMC1900" : BGMarray(163, 2) = "BGMS1900" : BGMarray(163, 3) = "" : BGMarray(163, 4) = "M"
        BGMarray(164, 0) = "1937" : BGMarray(164, 1) = "BGMC1900" : BGMarray(164, 2) = "BGMS1900" : BGMarray(164, 3) = "" : BGMarray(164, 4) = "N"
        BGMarray(165, 0) = "1938" : BGMarray(165, 1) = "BGMC1900" : BGMarray(165, 2) = "BGMS1900" : BGMarray(165, 3) = "" : BGMarray(165, 4) = "O"
        BGMarray(166, 0) = "1939" : BGMarray(166, 1) = "BGMC1900" : BGMarray(166, 2) = "BGMS1900" : BGMarray(166, 3) = "" : BGMarray(166, 4) = "P"
        BGMarray(167, 0) = "1940" : BGMarray(167, 1) = "BGMC1900" : BGMarray(167, 2) = "BGMS1900" : BGMarray(167, 3) = "" : BGMarray(167, 4) = "Q"
        BGMarray(168, 0) = "1941" : BGMarray(168, 1) = "BGMC1900" : BGMarray(168, 2) = "BGMS1900" : BGMarray(168, 3) = "" : BGMarray(168, 4) = "R"
        BGMarray(169, 0) = "1942" : BGMarray(169, 1) = "BGMC1900" : BGMarray(169, 2) = "BGMS1900" : BGMarray(169, 3) = "" : BGMarray(169, 4) = "S"
        BGMarray(170, 0) = "1943" : BGMarray(170, 1) = "BGMC1900" : BGMarray(170, 2) = "BGMS1900" : BGMarray(170, 3) = "" : BGMarray(170, 4) = "T"
        BGMarray(171, 0) = "1944" : BGMarray(171, 1) = "BGMC1900" : BGMarray(171, 2) = "BGMS1900" : BGMarray(171, 3) = "" : BGMarray(171, 4) = "U"
        BGMarray(172, 0) = "1945" : BGMarray(172, 1) = "BGMC1900" : BGMarray(172, 2) = "BGMS1900" : BGMarray(172, 3) = "" : BGMarray(172, 4) = "V"
        BGMarray(173, 0) = "1946" : BGMarray(173, 1) = "BGMC1900" : BGMarray(173, 2) = "BGMS1900" : BGMarray(173, 3) = "" : BGMarray(173, 4) = "W"
        BGMarray(174, 0) = "1947" : BGMarray(174, 1) = "BGMC1900" : BGMarray(174, 2) = "BGMS1900" : BGMarray(174, 3) = "" : BGMarray(174, 4) = "X"
        BGMarray(175, 0) = "1948" : BGMarray(175, 1) = "BGMC1900" : BGMarray(175, 2) = "BGMS1900" : BGMarray(175, 3) = "" : BGMarray(175, 4) = "Y"
        BGMarray(176, 0) = "1949" : BGMarray(176, 1) = "BGMC1900" : BGMarray(176, 2) = "BGMS1900" : BGMarray(176, 3) = "" : BGMarray(176, 4) = "Z"
        BGMarray(177, 0) = "1950" : BGMarray(177, 1) = "BGMC1950" : BGMarray(177, 2) = "BGMS1950" : BGMarray(177, 3) = "" : BGMarray(177, 4) = "A"
        BGMarray(178, 0) = "1951" : BGMarray(178, 1) = "BGMC1950" : BGMarray(178, 2) = "BGMS1950" : BGMarray(178, 3) = "" : BGMarray(178, 4) = "B"
        BGMarray(179, 0) = "1952" : BGMarray(179, 1) = "BGMC1950" : BGMarray(179, 2) = "BGMS1950" : BGMarray(179, 3) = "" : BGMarray(179, 4) = "C"
        BGMarray(180, 0) = "1953" : BGMarray(180, 1) = "BGMC1950" : BGMarray(180, 2) = "BGMS1950" : BGMarray(180, 3) = "" : BGMarray(180, 4) = "D"
        BGMarray(181, 0) = "1954" : BGMarray(181, 1) = "BGMC1950" : BGMarray(181, 2) = "BGMS1950" : BGMarray(181, 3) = "" : BGMarray(181, 4) = "E"
        BGMarray(182, 0) = "1955" : BGMarray(182, 1) = "BGMC1950" : BGMarray(182, 2) = "BGMS1950" : BGMarray(182, 3) = "" : BGMarray(182, 4) = "F"
        BGMarray(183, 0) = "1956" : BGMarray(183, 1) = "BGMC1950" : BGMarray(183, 2) = "BGMS1950" : BGMarray(183, 3) = "" : BGMarray(183, 4) = "G"
        BGMarray(184, 0) = "1957" : BGMarray(184, 1) = "BGMC1950" : BGMarray(184, 2) = "BGMS1950" : BGMarray(184, 3) = "" : BGMarray(184, 4) = "H"
        BGMarray(185, 0) = "1958" : BGMarray(185, 1) = "BGMC1950" : BGMarray(185, 2) = "BGMS1950" : BGMarray(185, 3) = "" : BGMarray(185, 4) = "J"
        BGMarray(186, 0) = "1959" : BGMarray(186, 1) = "BGMC1950" : BGMarray(186, 2) = "BGMS1950" : BGMarray(186, 3) = "" : BGMarray(186, 4) = "K"
        BGMarray(187, 0) = "1960" : BGMarray(187, 1) = "BGMC1950" : BGMarray(187, 2) = "BGMS1950" : BGMarray(187, 3) = "" : BGMarray(187, 4) = "L"
        BGMarray(188, 0) = "1961" : BGMarray(188, 1) = "BGMC1950" : BGMarray(188, 2) = "BGMS1950" : BGMarray(188, 3) = "" : BGMarray(188, 4) = "M"
        BGMarray(189, 0) = "1962" : BGMarray(189, 1) = "BGMC1950" : BGMarray(189, 2) = "BGMS1950" : BGMarray(189, 3) = "" : BGMarray(189, 4) = "N"
        BGMarray(190, 0) = "1963" : BGMarray(190, 1) = "BGMC1950" : BGMarray(190, 2) = "BGMS1950" : BGMarray(190, 3) = "" : BGMarray(190, 4) = "O"
        BGMarray(191, 0) = "1964" : BGMarray(191, 1) = "BGMC1950" : BGMarray(191, 2) = "BGMS1950" : BGMarray(191, 3) = "" : BGMarray(191, 4) = "P"
        BGMarray(192, 0) = "1965" : BGMarray(192, 1) = "BGMC1950" : BGMarray(192, 2) = "BGMS1950" : BGMarray(192, 3) = "" : BGMarray(192, 4) = "Q"
        BGMarray(193, 0) = "1966" : BGMarray(193, 1) = "BGMC1950" : BGMarray(193, 2) = "BGMS1950" : BGMarray(193, 3) = "" : BGMarray(193, 4) = "R"
        BGMarray(194, 0) = "1967" : BGMarray(194, 1) = "BGMC1950" : BGMarray(194, 2) = "BGMS1950" : BGMarray(194, 3) = "" : BGMarray(194, 4) = "S"
        BGMarray(195, 0) = "1968" : BGMarray(195, 1) = "BGMC1950" : BGMarray(195, 2) = "BGMS1950" : BGMarray(195, 3) = "" : BGMarray(195, 4) = "T"
        BGMarray(196, 0) = "1969" : BGMarray(196, 1) = "BGMC1950" : BGMarray(196, 2) = "BGMS1950" : BGMarray(196, 3) = "" : BGMarray(196, 4) = "U"
        BGMarray(197, 0) = "1970" : BGMarray(197, 1) = "BGMC1950" : BGMarray(197, 2) = "BGMS1950" : BGMarray(197, 3) = "" : BGMarray(197, 4) = "V"
        BGMarray(198, 0) = "1971" : BGMarray(198, 1) = "BGMC1950" : BGMarray(198, 2) = "BGMS1950" : BGMarray(198, 3) = "" : BGMarray(198, 4) = "W"
        BGMarray(199, 0) = "1972" : BGMarray(199, 1) = "BGMC1950" : BGMarray(199, 2) = "BGMS1950" : BGMarray(199, 3) = "" : BGMarray(199, 4) = "X"
        ' Rows 200 and 201 (1973 and 1974) each get their own column 1 stem before the 1975 stems
        ' take over for the rest of the table.
        BGMarray(200, 0) = "1973" : BGMarray(200, 1) = "BGMC1973" : BGMarray(200, 2) = "BGMS1973" : BGMarray(200, 3) = "" : BGMarray(200, 4) = "Y"
        BGMarray(201, 0) = "1974" : BGMarray(201, 1) = "BGMC1974" : BGMarray(201, 2) = "BGMS1973" : BGMarray(201, 3) = "" : BGMarray(201, 4) = "Z"
        BGMarray(202, 0) = "1975" : BGMarray(202, 1) = "BGMC1975" : BGMarray(202, 2) = "BGMS1975" : BGMarray(202, 3) = "" : BGMarray(202, 4) = "A"
        BGMarray(203, 0) = "1976" : BGMarray(203, 1) = "BGMC1975" : BGMarray(203, 2) = "BGMS1975" : BGMarray(203, 3) = "" : BGMarray(203, 4) = "B"
        BGMarray(204, 0) = "1977" : BGMarray(204, 1) = "BGMC1975" : BGMarray(204, 2) = "BGMS1975" : BGMarray(204, 3) = "" : BGMarray(204, 4) = "C"
        BGMarray(205, 0) = "1978" : BGMarray(205, 1) = "BGMC1975" : BGMarray(205, 2) = "BGMS1975" : BGMarray(205, 3) = "" : BGMarray(205, 4) = "D"
        BGMarray(206, 0) = "1979" : BGMarray(206, 1) = "BGMC1975" : BGMarray(206, 2) = "BGMS1975" : BGMarray(206, 3) = "" : BGMarray(206, 4) = "E"
        BGMarray(207, 0) = "1980" : BGMarray(207, 1) = "BGMC1975" : BGMarray(207, 2) = "BGMS1975" : BGMarray(207, 3) = "" : BGMarray(207, 4) = "F"
        BGMarray(208, 0) = "1981" : BGMarray(208, 1) = "BGMC1975" : BGMarray(208, 2) = "BGMS1975" : BGMarray(208, 3) = "" : BGMarray(208, 4) = "G"
        BGMarray(209, 0) = "1982" : BGMarray(209, 1) = "BGMC1975" : BGMarray(209, 2) = "BGMS1975" : BGMarray(209, 3) = "" : BGMarray(209, 4) = "H"
        BGMarray(210, 0) = "1983" : BGMarray(210, 1) = "BGMC1975" : BGMarray(210, 2) = "BGMS1975" : BGMarray(210, 3) = "" : BGMarray(210, 4) = "J"
        BGMarray(211, 0) = "1984" : BGMarray(211, 1) = "BGMC1975" : BGMarray(211, 2) = "BGMS1975" : BGMarray(211, 3) = "" : BGMarray(211, 4) = "K"
        BGMarray(212, 0) = "1985" : BGMarray(212, 1) = "BGMC1975" : BGMarray(212, 2) = "BGMS1975" : BGMarray(212, 3) = "" : BGMarray(212, 4) = "L"
        BGMarray(213, 0) = "1986" : BGMarray(213, 1) = "BGMC1975" : BGMarray(213, 2) = "BGMS1975" : BGMarray(213, 3) = "" : BGMarray(213, 4) = "M"
        BGMarray(214, 0) = "1987" : BGMarray(214, 1) = "BGMC1975" : BGMarray(214, 2) = "BGMS1975" : BGMarray(214, 3) = "" : BGMarray(214, 4) = "N"
        BGMarray(215, 0) = "1988" : BGMarray(215, 1) = "BGMC1975" : BGMarray(215, 2) = "BGMS1975" : BGMarray(215, 3) = "" : BGMarray(215, 4) = "O"
        BGMarray(216, 0) = "1989" : BGMarray(216, 1) = "BGMC1975" : BGMarray(216, 2) = "BGMS1975" : BGMarray(216, 3) = "" : BGMarray(216, 4) = "P"
        BGMarray(217, 0) = "1990" : BGMarray(217, 1) = "BGMC1975" : BGMarray(217, 2) = "BGMS1975" : BGMarray(217, 3) = "" : BGMarray(217, 4) = "Q"
        BGMarray(218, 0) = "1991" : BGMarray(218, 1) = "BGMC1975" : BGMarray(218, 2) = "BGMS1975" : BGMarray(218, 3) = "" : BGMarray(218, 4) = "R"
        BGMarray(219, 0) = "1992" : BGMarray(219, 1) = "BGMC1975" : BGMarray(219, 2) = "BGMS1975" : BGMarray(219, 3) = "" : BGMarray(219, 4) = "S"
        BGMarray(220, 0) = "1993" : BGMarray(220, 1) = "BGMC1975" : BGMarray(220, 2) = "BGMS1975" : BGMarray(220, 3) = "" : BGMarray(220, 4) = "T"
        BGMarray(221, 0) = "1994" : BGMarray(221, 1) = "BGMC1975" : BGMarray(221, 2) = "BGMS1975" : BGMarray(221, 3) = "" : BGMarray(221, 4) = "U"
        BGMarray(222, 0) = "1995" : BGMarray(222, 1) = "BGMC1975" : BGMarray(222, 2) = "BGMS1975" : BGMarray(222, 3) = "" : BGMarray(222, 4) = "V"
        BGMarray(223, 0) = "1996" : BGMarray(223, 1) = "BGMC1975" : BGMarray(223, 2) = "BGMS1975" : BGMarray(223, 3) = "" : BGMarray(223, 4) = "W"
        BGMarray(224, 0) = "1997" : BGMarray(224, 1) = "BGMC1975" : BGMarray(224, 2) = "BGMS1975" : BGMarray(224, 3) = "" : BGMarray(224, 4) = "X"
        BGMarray(225, 0) = "1998" : BGMarray(225, 1) = "BGMC1975" : BGMarray(225, 2) = "BGMS1975" : BGMarray(225, 3) = "" : BGMarray(225, 4) = "Y"
        ' Row 226 (1999) is the last filled row and the highest row the random pick in ShowMarks
        ' can draw. Rows 227 to 300 of BGMarray stay Nothing, so the 227 in that formula has to
        ' be raised if rows are appended here.
        BGMarray(226, 0) = "1999" : BGMarray(226, 1) = "BGMC1975" : BGMarray(226, 2) = "BGMS1975" : BGMarray(226, 3) = "" : BGMarray(226, 4) = "Z"

        ' Must follow the table fill because ShowMarks reads BGMarray at the row it picks, and
        ' that row has to be populated before the images are loaded.
        ShowMarks()

    End Sub

    Private Shared myPath As String = "C:\Documents and Settings\Evvotro\My Documents\vp\Hallmarks\Data\BGHM\"
    ''' <summary>
    ''' Rows 0 to 300 by columns 0 to 4, all strings. Only rows 0 to 226 are filled by the
    ''' constructor, and any index outside 0..300 or 0..4 throws.
    ''' </summary>
    Private Shared BGMarray(300, 4) As String
    Private Shared BGMmax As Integer
    Private Shared Elements(4) As String
    Private Shared line As String
    Private Shared BGMmainsub As Int32 = 0 ' this is the main array
    Private Shared BGMsub0 As Int32 = 0 ' used to determine sequence of main array
    ''' <summary>
    ''' BGMsub1 to BGMsub4 are fixed column indices 1 to 4 that ShowMarks uses to read the two
    ''' stems, the duty stem and the letter. Changing their values would load a different column
    ''' into each picture box.
    ''' </summary>
    Private Shared BGMsub1 As Int32 = 1 ' used to determine sequence of sub array
    Private Shared BGMsub2 As Int32 = 2 ' used to determine sequence of sub array
    Private Shared BGMsub3 As Int32 = 3 ' used to determine sequence of sub array
    Private Shared BGMsub4 As Int32 = 4 ' used to determine sequence of sub array
    ''' <summary>
    ''' Msg and Msga to Msgd are scratch strings reused to build each error message in ShowMarks.
    ''' They are overwritten on every failure and carry nothing from one call to the next.
    ''' </summary>
    Private Shared Msg As String
    Private Shared Msga As String
    Private Shared Msgb As String
    Private Shared Msgc As String
    Private Shared Msgd As String
    Private Shared Msge As String
    Private Shared Msgf As String
    Private Shared Msgg As String
    Private Shared a0 As String
    Private Shared a1 As String
    Private Shared a2 As String
    Private Shared a3 As String
    Private Shared a4 As String
    Private Shared a5 As String
    ''' <summary>
    ''' Row index of the current question, set by ShowMarks and read by txtYear_Validated. An answer
    ''' is always judged against whichever row the most recent ShowMarks call picked.
    ''' </summary>
    Private Shared rndvalue As Integer
    ''' <summary>
    ''' Letter image name, built in ShowMarks before the load is attempted so that the catch can
    ''' include it in the error message.
    ''' </summary>
    Private Shared fname As String
    ''' <summary>
    ''' Holds "Correct" or "Incorrect" for the latest answer, and is copied into column 5 of the
    ''' Quizarray row for that answer.
    ''' </summary>
    Private Shared rightwrong As String

    ''' <summary>
    ''' History of answered questions with 200 rows, indexed 0 to 199. Columns 0 to 4 are copied
    ''' from the BGMarray row that was shown, and column 5 holds the rightwrong result.
    ''' </summary>
    Private Shared Quizarray(199, 5) As String
    ''' <summary>
    ''' Number of answers scored so far. It also serves as the next free Quizarray row, and plus one
    ''' it is the denominator for the percentage.
    ''' </summary>
    Private Shared Quizcounter As Integer = 0
    ''' <summary>
    ''' Running count of correct answers, shown in txtRight and used as the numerator of quizpct.
    ''' </summary>
    Private Shared quizright As Integer = 0
    Private Shared quizwrong As Integer = 0
    ''' <summary>
    ''' Whole-number percent correct, recomputed from quizright and Quizcounter after each answer.
    ''' </summary>
    Private Shared quizpct As Integer = 0
    'get another random number and show marks

    Public Function ShowMarks()
        ' Picks a random row and loads its four images from the Data\BGHM folder beside the
        ' program. Each load sits in its own Try, so one missing file does not stop the others.
        ' Randomize with no argument reseeds Rnd from the system timer on every call. The Function
        ' declares no return type and has no Return, so it yields Nothing, and both callers ignore
        ' the result.
        ' The image each box showed before; it is disposed once the new one has loaded.
        Dim old As Image
        Randomize()
        ' Rnd returns a value from 0 up to but not including 1, so the expression runs from 0 up
        ' to but not including 227, and Int truncates it to a whole number from 0 to 226, every
        ' filled row. For example, Rnd 0.5 gives 113.5, which is row 113: year 1886, letter M.
        rndvalue = CInt(Int(227 * Rnd()))

        'get county crest or insignia image
        Try
            ' The path starts from the application's base directory, the folder of the program
            ' file, so images resolve there whatever the process's current directory is.
            ' Image.FromFile keeps the file open for as long as the image object lives.
            old = pctCity.Image
            pctCity.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/BGHM/" & BGMarray(rndvalue, BGMsub1) & ".jpg")
            If Not old Is Nothing Then old.Dispose()

        Catch ex As Exception
            ' On failure the message joins the fixed text, the program folder, the subfolder
            ' and the stem, without the .jpg extension, and shows it in a modal box. The remaining
            ' images are still attempted after the user dismisses it.
            Msga = "File Error!"
            Msgb = AppDomain.CurrentDomain.BaseDirectory
            Msgc = "\Data\BGHM\"
            Msgd = BGMarray(rndvalue, BGMsub1)
            Msg = Msga & Msgb & Msgc & Msgd
            MsgBox(Msg, 0, "error")
        End Try

        'get Standard
        Try
            ' Same pattern as the image above, but reads column 2 through BGMsub2 and shows the
            ' result in the second picture box.
            old = pctStandard.Image
            pctStandard.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/BGHM/" & BGMarray(rndvalue, BGMsub2) & ".jpg")
            If Not old Is Nothing Then old.Dispose()

        Catch ex As Exception
            Msga = "There was an error with image file!"
            Msgb = AppDomain.CurrentDomain.BaseDirectory
            Msgc = "\Data\BGHM\"
            Msgd = BGMarray(rndvalue, BGMsub2)
            Msg = Msga & Msgb & Msgc & Msgd
            MsgBox(Msg, 0, "error")
        End Try

        'get the letter image
        Try
            ' Unlike the other images, the letter file name is assembled from "BGM", the year in
            ' column 0 and the letter in column 4. Row 114, for instance, gives BGM1887N and loads
            ' BGM1887N.jpg. Each year therefore needs its own letter image file, even where
            ' letters repeat.
            fname = "BGM" & BGMarray(rndvalue, BGMsub0) & BGMarray(rndvalue, BGMsub4)

            ' A failure here shows fname, which already holds the assembled name because it was
            ' set on the line above before the load was attempted.
            old = pctLetter.Image
            pctLetter.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/BGHM/" & fname & ".jpg")
            If Not old Is Nothing Then old.Dispose()

        Catch ex As Exception 'error condition
            Msga = "There was an error with image file!"
            Msgb = AppDomain.CurrentDomain.BaseDirectory
            Msgc = "\Data\BGHM\"
            Msg = Msga & Msgb & Msgc & fname
            MsgBox(Msg, 0, "error")
        End Try

        'get duty image
        Try
            ' Column 3 may be empty. Any exception from this load is treated as "no duty mark"
            ' rather than reported, so a genuinely missing duty file is also silently shown as
            ' blank.
            old = pctDuty.Image
            pctDuty.Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "/Data/BGHM/" & BGMarray(rndvalue, BGMsub3) & ".jpg")
            If Not old Is Nothing Then old.Dispose()

        Catch ex As Exception
            'do nothing in this case since some marks do not have duty marks
            'this is not an error condition
            'also need to clear image
            If Not (pctDuty.Image Is Nothing) Then
                ' Disposing first releases the image and the file that FromFile keeps open.
                ' Setting the picture to Nothing stops the duty mark of an earlier question from
                ' staying on screen for a row that has none.
                pctDuty.Image.Dispose()
                pctDuty.Image = Nothing
            End If
        End Try

    End Function

    ''' <summary>
    ''' Each click on btnShowMarks creates and shows a new non-modal frmBGHM_marks, so several of
    ''' those windows can be open at the same time.
    ''' </summary>
    Private Sub btnShowMarks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowMarks.Click
        'open form to view record of marks shown
        Dim f As New frmBGHM_marks
        f.Show()
    End Sub

    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
        'need to clear this form, close it 

        If Me.Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs after txtYear passes validation, which happens when focus leaves the box. The answer is
    ''' an exact string comparison with column 0, so leading or trailing spaces or any other text
    ''' count as wrong. Each question is scored once: while txtScore shows its verdict, leaving the
    ''' box again before pressing Next changes nothing.
    ''' </summary>
    Private Sub txtYear_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtYear.Validated
        If Me.txtScore.Text <> "" Then Exit Sub
        ' make sure that entry is valid.... just testing right now

        If Me.txtYear.Text = BGMarray(rndvalue, BGMsub0) Then
            ' Correct branch: shows "Correct" in txtScore, records the result for the history row
            ' and adds one to the right total.
            Me.txtScore.Text = "Correct"
            rightwrong = "Correct"
            quizright = quizright + 1
        Else
            ' Wrong branch: shows "Incorrect" followed by the expected year from column 0, so the
            ' user sees the answer before moving on.
            Me.txtScore.Text = "Incorrect " & BGMarray(rndvalue, BGMsub0)
            rightwrong = "Incorrect"
            quizwrong = quizwrong + 1
        End If
        'display right total
        Me.txtRight.Text = quizright
        'display wrong total
        Me.txtWrong.Text = quizwrong
        'display shown total
        Me.txtShown.Text = Quizcounter + 1
        'display percent right
        quizpct = CInt((quizright / (Quizcounter + 1)) * 100)
        ' The denominator Quizcounter + 1 includes the answer just scored and is always at least
        ' 1, so there is no division by zero. CInt rounds the result; for example, 2 right out of
        ' 3 gives 66.67, which shows as 67.
        Me.txtPct.Text = quizpct

        'record right/wrong status for this quiz item
        If Quizcounter < 200 Then
            ' The Quizcounter < 200 guard keeps the row index within 0 to 199. After 200 answers
            ' the totals and the percentage keep growing, but no further history rows are stored.
            Quizarray(Quizcounter, 0) = BGMarray(rndvalue, BGMsub0)
            Quizarray(Quizcounter, 1) = BGMarray(rndvalue, BGMsub1)
            Quizarray(Quizcounter, 2) = BGMarray(rndvalue, BGMsub2)
            Quizarray(Quizcounter, 3) = BGMarray(rndvalue, BGMsub3)
            Quizarray(Quizcounter, 4) = BGMarray(rndvalue, BGMsub4)
            Quizarray(Quizcounter, 5) = rightwrong
        End If

        ' The increment comes last, so the shown count, the percentage and the history row above
        ' all use the value from before this answer.
        Quizcounter = Quizcounter + 1

    End Sub

    ''' <summary>
    ''' Moves to a new question by picking and loading fresh marks, then resets the answer and score
    ''' boxes for the next guess.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The wait cursor covers the time ShowMarks spends reading image files from disk, and
        ' appears only while the pointer is over the Next button.
        Me.btnNext.Cursor = Cursors.WaitCursor

        ShowMarks()

        ' Restored after ShowMarks returns. Error message boxes raised inside ShowMarks appear
        ' while the wait cursor is still set.
        Me.btnNext.Cursor = Cursors.Default

        'clear text box
        Me.txtYear.Text = "What Year"
        ' Setting Text from code does not raise Validated, so resetting txtYear to its prompt and
        ' clearing txtScore does not score anything by itself.
        Me.txtScore.Text = ""
        ' Putting focus back in txtYear means the next time focus leaves it, the new marks are
        ' scored. If the user leaves without typing, the prompt text "What Year" is compared with
        ' the year and counted as wrong.
        Me.ActiveControl = Me.txtYear

    End Sub

End Class
