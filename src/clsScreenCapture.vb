' Captures screen pixels into a bitmap and turns EXIF metadata values into readable text.
' CaptureScreen, captureActiveWindow and CaptureDeskTopRectangle each pick a window handle or a
' rectangle and pass it to CaptureWindow, which works out a screen area and copies it into a new
' Bitmap. Convert_Property_Value formats a raw property value by its numeric type code, and
' Lookup_Exif_Property maps a hexadecimal tag id to a display name. The nested User32 class holds
' the Win32 calls used to find window handles and window bounds.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.runtime.InteropServices
Public Class clsScreenCapture

    ' Screen Capture Class
    Public Function CaptureScreen() As Image
        ' The empty Rectangle tells CaptureWindow to size the capture from GetWindowRect of the
        ' desktop window, so the result covers that window's bounds.
        Return CaptureWindow(User32.GetDesktopWindow(), New Rectangle())

        ' Pass the handle of the window you
        ' want to save and return it in  a bitmap


    End Function

    Public Function captureActiveWindow() As Image
        ' Takes the same empty-rectangle path as CaptureScreen, but the bounds come from whichever
        ' top-level window is in the foreground when the call runs.
        Return CaptureWindow(User32.GetForegroundWindow(), New Rectangle())

    End Function
    Public Sub GetExif(ByVal path As Image)

    End Sub
    ''' <summary>
    ''' Returns the placeholder "&lt;?&gt;" for any type code outside 1 to 10. value is passed ByRef
    ''' but is only read.
    ''' </summary>
    Public Function Convert_Property_Value(ByRef value() As Byte, ByVal type As String) As String

        Dim s As String = "<?>"

        ' The codes follow the GDI+ PropertyItem.Type numbering: 1 byte, 2 ASCII, 3 short, 4 long,
        ' 5 rational, 7 undefined, 9 signed long and 10 signed rational. Codes 6 and 8 are handled
        ' here as well.
        Select Case type
            ' Only the first byte is shown, so an array holding several values shows just the
            ' first one. An empty array throws IndexOutOfRangeException.
            Case 1
                ' 8-bit unsigned integer
                s = value(0).ToString

            ' ASCII decoding keeps every byte, so a terminating zero byte becomes a NUL character
            ' at the end of the string, and bytes above 127 come out as "?".
            Case 2
                ' ASCII string
                s = System.Text.Encoding.ASCII.GetString(value)

            ' BitConverter reads in the machine's byte order and throws if value holds fewer bytes
            ' than the read needs: 2 here, 4 for the 32-bit cases and 8 for the fractions.
            Case 3
                ' 16-bit unsigned integer
                s = BitConverter.ToUInt16(value, 0)

            Case 4
                ' 32-bit unsigned integer
                s = BitConverter.ToUInt32(value, 0)

            ' The numerator is in bytes 0 to 3 and the denominator in bytes 4 to 7. For example,
            ' bytes 01 00 00 00 02 00 00 00 on a little-endian machine give "1/2". Only the first
            ' pair is read.
            Case 5
                ' fraction (2 x 32-bit): numerator/denominator
                s = BitConverter.ToUInt32(value, 0) & "/" & BitConverter.ToUInt32(value, 4)

            Case 6
                ' byte array
                s = System.Text.Encoding.ASCII.GetString(value)

            ' Undefined data is decoded as ASCII text, so binary contents show up as control
            ' characters and "?".
            Case 7
                s = System.Text.Encoding.ASCII.GetString(value)

            ' Integer division drops an odd trailing byte: 5 bytes give shorts(1), which holds two
            ' values taken from bytes 0 to 3. An empty array gives shorts(-1), a zero-length
            ' array, and the result is an empty string.
            Case 8
                ' short array
                Dim shorts(value.Length \ 2 - 1) As Short
                ' BlockCopy copies raw bytes in the machine's byte order, so each byte pair
                ' becomes one Short. For example, bytes 01 00 FF FF give "1 -1" on a little-endian
                ' machine.
                Buffer.BlockCopy(value, 0, shorts, 0, shorts.Length * 2)
                s = String.Join(" ", shorts)

            Case 9
                ' 32-bit signed integer
                s = BitConverter.ToInt32(value, 0)

            ' This is the signed form of case 5. For example, bytes FF FF FF FF 02 00 00 00 give
            ' "-1/2".
            Case 10
                ' signed fraction (2 x 32-bit): numerator/denominator
                s = BitConverter.ToInt32(value, 0) & "/" & BitConverter.ToInt32(value, 4)

        End Select

        Return s

    End Function

    ''' <summary>
    ''' Uppercases the id and left-pads it with zeros to four characters, then matches it against a
    ''' fixed table of GPS, TIFF and EXIF tag names. For example, "a" becomes "A", then "000A",
    ''' which gives "GPS Measurement Mode".
    ''' </summary>
    Function Lookup_Exif_Property(ByVal id As String) As String

        ' Uppercasing lets lowercase hex ids match the uppercase Case labels, so "a20b" matches
        ' "A20B".
        id = id.ToUpper

        ' The three checks run in order, and each pad brings the length to 4, so no later check
        ' fires. An id of four or more characters is left unchanged and matches only if it equals
        ' a table entry exactly.
        If id.Length = 3 Then id = "0" + id
        If id.Length = 2 Then id = "00" + id
        If id.Length = 1 Then id = "000" + id

        ' The default result is the padded id itself, so an unmatched tag such as "1234" comes
        ' back as "1234".
        Dim Exif As String = "" + id + ""

        Select Case id

            ' Select Case stops at the first match, so any id from 0000 to 001A gets a GPS name,
            ' whichever directory the tag came from.
            Case "0000"
                Exif = "GPS Tag Version"

            Case "0001"
                Exif = "Latitude Reference"

            Case "0002"
                Exif = "Latitude"

            Case "0003"
                Exif = "Longitude Reference"

            Case "0004"
                Exif = "Longitude"

            Case "0005"
                Exif = "Altitude Reference"

            Case "0006"
                Exif = "Altitude"

            Case "0007"
                Exif = "GPS Timestamp"

            Case "0008"
                Exif = "GPS Satellites"

            Case "0009"
                Exif = "GPS Receiver Status"

            Case "000A"
                Exif = "GPS Measurement Mode"

            Case "000B"
                Exif = "GPS DOP"

            Case "000C"
                Exif = "Speed Unit"

            Case "000D"
                Exif = "Speed"

            Case "000E"
                Exif = "Direction Reference"

            Case "000F"
                Exif = "Direction"

            Case "0010"
                Exif = "Direction of Image Reference"

            Case "0011"
                Exif = "Direction of Image"

            Case "0012"
                Exif = "Map Datum"

            Case "0013"
                Exif = "Latitude of Destination reference"

            Case "0014"
                Exif = "Latitude of Destination"

            Case "0015"
                Exif = "Longitude of Destination reference"

            Case "0016"
                Exif = "Longitude of Destination"

            Case "0017"
                Exif = "Bearing of Destination reference"

            Case "0018"
                Exif = "Bearing of Destination"

            Case "0019"
                Exif = "Distance of Destination reference"

            Case "001A"
                Exif = "Distance of Destination"

            Case "00FE"
                Exif = "New Subfile Type"

            Case "00FF"
                Exif = "SubfileType"

            Case "010F"
                Exif = "Manufacturer"

            Case "0110"
                Exif = "Model"

            Case "0100"
                Exif = "Width"

            Case "0101"
                Exif = "Height"

            Case "0102"
                Exif = "Bits per Sample"

            Case "0103"
                Exif = "Compression"

            Case "0106"
                Exif = "Pixel composition"

            Case "010E"
                Exif = "Title"

            Case "0111"
                Exif = "Image Data Location"

            Case "0112"
                Exif = "Orientation of image"

            Case "0115"
                Exif = "Samples Per Pixel"

            Case "0116"
                Exif = "Number of rows per strip"

            Case "0117"
                Exif = "Bytes per compressed strip"

            Case "011A"
                Exif = "Image resolution width"

            Case "011B"
                Exif = "Image resolution height"

            Case "011C"
                Exif = "Image data arrangement"

            Case "0128"
                Exif = "Unit of X and Y resolution"

            Case "012D"
                Exif = "Transfer function"

            Case "0131"
                Exif = "Software used"

            Case "0132"
                Exif = "File change date and time"

            Case "013B"
                Exif = "Person who created the image"

            Case "013D"
                Exif = "Predictor"

            Case "013E"
                Exif = "White point chromaticity"

            Case "013F"
                Exif = "Chromaticities of primaries"

            Case "0142"
                Exif = "Tile Width"

            Case "0143"
                Exif = "Tile Length"

            Case "0144"
                Exif = "Tile Offsets"

            Case "0145"
                Exif = "Tile Byte Counts"

            Case "014A"
                Exif = "Sub IFDs"

            Case "015B"
                Exif = "JPEG Tables"

            Case "0200"
                Exif = "Special Mode"

            Case "0201"
                Exif = "Offset to JPEG SOI"

            Case "0202"
                Exif = "Bytes of JPEG data"

            Case "0204"
                Exif = "Digi Zoom"

            Case "0207"
                Exif = "Software Release"

            Case "0208"
                Exif = "Pict Info"

            Case "0209"
                Exif = "Camera ID"

            Case "0211"
                Exif = "Color space transformation"

            Case "0212"
                Exif = "Subsampling ratio of Y to C"

            Case "0213"
                Exif = "Y and C positioning"

            Case "0214"
                Exif = "Pair of black and white reference"

            Case "0F00"
                Exif = "DataDump"

            Case "828D"
                Exif = "CFARepeatPatternDim"

            Case "828E"
                Exif = "CFAPattern"

            Case "828F"
                Exif = "Battery Level"

            Case "8298"
                Exif = "Copyright Holder"

            Case "829A"
                Exif = "Exposure time"

            Case "829D"
                Exif = "F number"

            Case "83BB"
                Exif = "IPTC/NAA"

            Case "8773"
                Exif = "InterColorProfile"

            Case "8822"
                Exif = "Exposure program"

            Case "8824"
                Exif = "Spectral sensitivity"

            Case "8825"
                Exif = "GPS Info"

            Case "8827"
                Exif = "ISO speed rating"

            Case "8828"
                Exif = "Optoelectric conversion factor"

            Case "9000"
                Exif = "Exif Version"

            Case "9003"
                Exif = "Original Date and Time"

            Case "9004"
                Exif = "Digitized Date and Time"

            Case "9101"
                Exif = "Components Configuration"

            Case "9102"
                Exif = "Compression Mode"

            Case "9201"
                Exif = "Shutter Speed"

            Case "9202"
                Exif = "Aperture"

            Case "9203"
                Exif = "Brightness"

            Case "9204"
                Exif = "Exposure Bias"

            Case "9205"
                Exif = "Maximum Aperture"

            Case "9206"
                Exif = "Subject Distance"

            Case "9207"
                Exif = "Metering Mode"

            Case "9208"
                Exif = "Light Source"

            Case "9209"
                Exif = "Flash"

            Case "920A"
                Exif = "Lens Focal Length"

            Case "927C"
                Exif = "Manufactorer Notes"

            Case "9286"
                Exif = "User Comments"

            Case "9290"
                Exif = "Sub Seconds"

            Case "9291"
                Exif = "Original Sub Seconds"

            Case "9292"
                Exif = "Digitized Sub Seconds"

            Case "A000"
                Exif = "FlashPix Version"

            Case "A001"
                Exif = "Color Space Info"

            Case "A002"
                Exif = "Width (pixels)"

            Case "A003"
                Exif = "Height (pixels)"

            Case "A004"
                Exif = "Related Audio File"

            Case "A005"
                Exif = "Interoperability IFD Pointer"

            Case "A20B"
                Exif = "Flash Energy"

            Case "A20C"
                Exif = "Spatial Frequency Response"

            Case "A20E"
                Exif = "Focal Plane X resolution"

            Case "A20F"
                Exif = "Focal Plane Y resolution"

            Case "A210"
                Exif = "Focal Plane resolution unit"

            Case "A214"
                Exif = "Subject Location"

            Case "A215"
                Exif = "Exposure Index"

            Case "A217"
                Exif = "Sensing Method"

            Case "A300"
                Exif = "File Source"

            Case "A301"
                Exif = "Scene Type"

            Case "A302"
                Exif = "CFA Pattern"

        End Select

        Return Exif

    End Function
    ''' <summary>
    ''' Declare Function binds each member to the named export in user32.dll through platform
    ''' invoke.
    ''' </summary>
    Class User32

        ''' <summary>
        ''' Sequential layout keeps the four fields in the order Win32 RECT expects, so
        ''' GetWindowRect can fill the struct through the ByRef argument. Right and bottom lie one
        ''' past the last pixel, which is why width is right minus left.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential)> _
Public Structure RECT
            Public left As Integer
            Public top As Integer
            Public right As Integer
            Public bottom As Integer
        End Structure


        Public Declare Function GetDesktopWindow Lib "user32.dll" () As IntPtr


        ''' <summary>
        ''' Returns nonzero on success. The caller here ignores the result, so after a failure the
        ''' RECT keeps the values it already held.
        ''' </summary>
        Public Declare Function GetWindowRect Lib "user32.dll" (ByVal hwnd As IntPtr, ByRef lpRect As RECT) As Integer


        Public Declare Function GetForegroundWindow Lib "user32.dll" () As IntPtr
    End Class

    Public Function CaptureDeskTopRectangle() As Image
        ' CaptureWindow reads the handle only when the rectangle is empty, so for a non-empty
        ' rectangle the Nothing handle has no effect.
        Return (CaptureWindow(Nothing, frmMain.screencapimage.boundsRect))

    End Function

    ''' <summary>
    ''' An all-zero r means capture the window's bounds; any other r means capture inside r. Both
    ''' are screen coordinates, so the copy shows whatever is on screen there, including windows
    ''' lying on top.
    ''' </summary>
    Public Function CaptureWindow(ByVal handle As IntPtr, ByVal r As Rectangle) As Image
        ' Create a rectangle and obtain the size
        ' of the window by supplying its handle

        Dim windowRect As New User32.RECT()

        Dim width As Integer, height As Integer
        ' Only the all-zero Rectangle selects the handle path. A rectangle with zero size but a
        ' non-zero location takes the else branch, which gives a width and height of -1, and new
        ' Bitmap then throws ArgumentException.
        If r = New Rectangle Then
            ' If GetWindowRect fails, windowRect stays all zero, so width and height are 0 and the
            ' Bitmap constructor below throws ArgumentException.
            User32.GetWindowRect(handle, windowRect)
            width = windowRect.right - windowRect.left
            height = windowRect.bottom - windowRect.top

        Else
            ' Only the left and top edges move in by one pixel. For r = (10, 20, 100, 50) the copy
            ' starts at (11, 21) with size 99 by 49, so it still ends at r.Right 110 and r.Bottom
            ' 70.
            windowRect.left = r.Left + 1
            windowRect.top = r.Top + 1
            width = r.Width - 1
            height = r.Height - 1
            ' Right and bottom are not read after this; CopyFromScreen uses only left, top, width
            ' and height.
            windowRect.right = windowRect.left + width
            windowRect.bottom = windowRect.top + height


        End If
        ' Create a new bitmap object
        Dim bmp As New Bitmap(width, height)

        ' Copy the screen area onto the bitmap
        Dim gfxBmp As Graphics = Graphics.FromImage(bmp)
        ' Copies width by height pixels from screen position (left, top) into the bitmap, starting
        ' at its top-left corner (0, 0).
        gfxBmp.CopyFromScreen(windowRect.left, windowRect.top, 0, 0, New Size(width, height))
        ' Disposing the Graphics frees only the drawing surface; the bitmap stays alive and passes
        ' to the caller, who owns it.
        gfxBmp.Dispose()

        ' Return the bitmap
        Return bmp

    End Function


End Class
