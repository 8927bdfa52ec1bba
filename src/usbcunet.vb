Imports System.Runtime.InteropServices

''' <summary>
''' Every routine here binds to usbcunet.dll when it is first called, not at startup, so a missing
''' DLL or export only shows up then as a DllNotFoundException or EntryPointNotFoundException.
''' Integer is 32 bits, matching the C int in the prototypes, and arguments pass by value unless
''' marked ByRef. A ByRef Integer hands over the address of a single Integer, so where the native
''' side reads or writes several values the caller must pass the first element of an array large
''' enough for all of them. A VBByRefStr string is sized by the caller before the call.
''' </summary>
Module usbcunet

    ' pointkind for cunet_post_str() funcuion
    ''' <summary>
    ''' The pointkind values are 1, 2, 4 and 8, each a distinct power of two; the native side
    ''' receives them as plain numbers, so they are kept exactly as declared.
    ''' </summary>
    Public Const Cu_Chr As Integer = 1
    Public Const Cu_Int As Integer = 2
    Public Const Cu_Wrd As Integer = 4
    Public Const Cu_Lng As Integer = 8

    ' MKY43 register address
    ''' <summary>
    ''' These offsets are in hex, so MKY43_SCR is 870 decimal; they are chip register addresses, not
    ''' I/O point numbers.
    ''' </summary>
    Public Const MKY43_SCR As Integer = &H366      ' System setting register
    Public Const MKY43_NFSR As Integer = &H353     ' Network File Setting Register
    Public Const MKY43_FSR As Integer = &H355      ' File Setting Register
    Public Const MKY43_MFR As Integer = &H310      ' Monitor Flag Register


#Region "---- Initialize Module -----"

    ''' <summary>
    ''' Declared without an Alias, so the export must carry exactly this name; the status code is
    ''' returned to the caller unchecked.
    ''' </summary>
    Declare Function cunet_usb_open Lib "usbcunet.dll" () As Integer

    ''' <summary>
    ''' sa, ow and en are passed by value as three 32-bit ints in this order; swapping two of them
    ''' still compiles because all are Integer.
    ''' </summary>
    Declare Sub cunet_init Lib "usbcunet.dll" (sa As Integer, ow As Integer, en As Integer)

    ''' <summary>
    ''' No Alias here or in the next three declarations, so each VB name must match its export
    ''' exactly.
    ''' </summary>
    Declare Function cunet_fw_vid Lib "usbcunet.dll" () As Integer

    Declare Function cunet_fw_pid Lib "usbcunet.dll" () As Integer

    Declare Function cunet_dll_ver Lib "usbcunet.dll" () As Integer

    Declare Function cunet_fw_ver Lib "usbcunet.dll" () As Integer

#End Region

#Region "---- Simple Input Module -----"

    ''' <summary>
    ''' The VB name differs from the export cunet_in_s; a rename on the VB side is harmless, but the
    ''' Alias string must keep matching the DLL.
    ''' </summary>
    Declare Function cunet_in Lib "usbcunet.dll" Alias "cunet_in_s" (adr As Integer, siz As Integer) As Integer

#End Region

#Region "---- Simple Output Module-----"

    ' cunet_out(int dat, int adr, int siz);
    Declare Sub cunet_out Lib "usbcunet.dll" Alias "cunet_out_s" (dat As Integer, adr As Integer, siz As Integer)

#End Region

#Region "----- Switch Output Module ----"

    ''' <summary>
    ''' These three switch calls take a single address by value; cunet_sw returns the state as a
    ''' 32-bit Integer.
    ''' </summary>
    Declare Function cunet_sw Lib "usbcunet.dll" Alias "cunet_sw_s" (adr As Integer) As Integer

    Declare Sub cunet_on Lib "usbcunet.dll" Alias "cunet_on_s" (adr As Integer)

    Declare Sub cunet_off Lib "usbcunet.dll" Alias "cunet_off_s" (adr As Integer)

#End Region

#Region "---- Block Input Module -----"

    ' cunet_in_blk(int stadr,int length, int *ar); 
    Declare Sub cunet_in_blk Lib "usbcunet.dll" Alias "cunet_in_blk_s" (stadr As Integer, length As Integer, ByRef ar As Integer)

#End Region

#Region "---- Block Output Module -----"

    ' cunet_out_blk(int stadr, int length, int *ar);
    Declare Sub cunet_out_blk Lib "usbcunet.dll" Alias "cunet_out_blk_s" (stadr As Integer, length As Integer, ByRef ar As Integer)

#End Region

#Region "---- Advanced Input/Output Module -----"


    '1. POINT Communications

    ' int cunet_post_pnt(int dest_sa, int ar_top, int *send_ar);
    '1.-1. POINT Send
    Declare Function cunet_post_pnt Lib "usbcunet.dll" Alias "cunet_post_pnt_s" (dest_sa As Integer, ar_top As Integer, ByRef send_ar As Integer) As Integer

    ' 2. MULTIBLOCK Communications

    ' int cunet_post_mbk(int dest_sa, int ar_top, int *send_ar);
    '2.-1.MULTIBLOCK Send
    Declare Function cunet_post_mbk Lib "usbcunet.dll" Alias "cunet_post_mbk_s" (dest_sa As Integer, ar_top As Integer, ByRef send_ar As Integer) As Integer

    ' note: Only MULTIBLOCK Send int32 mode
    Declare Function cunet_post_mbk_lng Lib "usbcunet.dll" Alias "cunet_post_mbk_lng_s" (dest_sa As Integer, ar_top As Integer, ByRef send_ar As Integer) As Integer

    ' int cunet_post_io(int dest_sa, int ar_num, int send_data);
    '2.-2. Simple MULTIBLOCK(I/O) Send
    Declare Function cunet_post_io Lib "usbcunet.dll" Alias "cunet_post_io_s" (dest_sa As Integer, ar_num As Integer, send_data As Integer) As Integer

    ' int cunet_post_io_blk(int dest_sa, int ar_top, int *send_ar);
    '2.-2. Simple MULTIBLOCK(I/O) Block Send  [45 Model]
    Declare Function cunet_post_io_blk Lib "usbcunet.dll" Alias "cunet_post_io_blk_s" (dest_sa As Integer, ar_top As Integer, ByRef send_ar As Integer) As Integer

    ' 3. String Communications

    ' POINT Communications
    ' int cunet_post_pnt(int dest_sa, int ar_top, char *send_str);
    ' char send_str[]="AbCdE12345FgHiJ" ;
    ' 2 DataCount => adr,adr+1 Send Data
    Declare Function cunet_post_pnt_str Lib "usbcunet.dll" Alias "cunet_post_pnt_str_s" (dest_sa As Integer, ar_top As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef send_str As String) As Integer


    ' MULTIBLOCK Communications
    ' int cunet_post_mbk(int dest_sa, int ar_top, char *send_str);
    ' char send_str[]="AbCdE12345FgHiJ" ;
    ' 4 DataCount => adr,adr+1,adr+2,adr+3 Send Data
    Declare Function cunet_post_mbk_str Lib "usbcunet.dll" Alias "cunet_post_mbk_str_s" (dest_sa As Integer, ar_top As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef send_str As String) As Integer


    '4. Convenience Receive Communications Module

    '4.-1. POINT Communications Receive
    ' int  cunet_req_pnt( int req_sa, int ar_top, int *rcv_ar );
    Declare Function cunet_req_pnt Lib "usbcunet.dll" Alias "cunet_req_pnt_s" (req_sa As Integer, ar_top As Integer, ByRef rcv_ar As Integer) As Integer

    '4.-2. MULTIBLOCK Communications Receive
    Declare Function cunet_req_mbk Lib "usbcunet.dll" Alias "cunet_req_mbk_s" (req_sa As Integer, ar_top As Integer, ByRef rcv_ar As Integer) As Integer

    ' note: Only MULTIBLOCK Receive int32 mode
    Declare Function cunet_req_mbk_lng Lib "usbcunet.dll" Alias "cunet_req_mbk_lng_s" (req_sa As Integer, ar_top As Integer, ByRef rcv_ar As Integer) As Integer

    '4.-3. Simple MULTIBLOCK(I/O) Communications Receive
    Declare Function cunet_req_io Lib "usbcunet.dll" Alias "cunet_req_io_s" (req_sa As Integer, ar_num As Integer, ByRef rcv_data As Integer) As Integer

    ' note: Displayed the address of the device to request the address adr
    '               The 16 points sent from the currently stored data of the address of adr
    '               return value rcv_data Available only received data
    Declare Function cunet_req_io_blk Lib "usbcunet.dll" Alias "cunet_req_io_blk_s" (req_sa As Integer, ar_top As Integer, ByRef rcv_ar As Integer) As Integer

    '4.-3. String Communications Receive

    ' POINT Communications Receive
    ' 2 DataCount => adr,adr+1 Receive Data
    ' int cunet_req_pnt_str(int req_sa, int ar, char *rcv_str, int *str_len);
    Declare Function cunet_req_pnt_str Lib "usbcunet.dll" Alias "cunet_req_pnt_str_s" (req_sa As Integer, ar_top As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef rcv_str As String, ByRef str_len As Integer) As Integer


    ' MULTIBLOCK Communications Receive
    ' 4 DataCount => adr,adr+1,adr+2,adr+3 Receive Data
    ' int cunet_req_mbk_str(int req_sa, int ar_top, char *rcv_str, int *str_len);
    Declare Function cunet_req_mbk_str Lib "usbcunet.dll" Alias "cunet_req_mbk_str_s" (req_sa As Integer, ar_top As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef rcv_str As String, ByRef str_len As Integer) As Integer


#End Region

#Region "----- Advanced Squeezing Access Module -----"

    ' Convenience Cunet functions

    Declare Function cunet_peek Lib "usbcunet.dll" Alias "cunet_peek_s" (adr As Integer) As Integer

    ' Note: [29 Series] - We recommend cunet_peek_Lng in order to ensure normal behavior. Appropriate.
    Declare Function peek Lib "usbcunet.dll" (adr As Integer) As Integer

    ''' <summary>
    ''' Both the Lng and plain peek forms return a 32-bit Integer, so the VB side cannot tell them
    ''' apart by type.
    ''' </summary>
    Declare Function cunet_peek_Lng Lib "usbcunet.dll" Alias "cunet_peek_Lng_s" (adr As Integer) As Integer

    ''' <summary>
    ''' The data comes first and the address second, the reverse of peek; swapping them still
    ''' compiles because both are Integer.
    ''' </summary>
    Declare Sub cunet_poke Lib "usbcunet.dll" Alias "cunet_poke_s" (dat As Integer, adr As Integer)

    ' note: [29 Series] - We recommend cunet_poke_Lng in order to ensure normal behavior. Appropriate.
    Declare Sub cunet_poke_Lng Lib "usbcunet.dll" Alias "cunet_poke_Lng_s" (dat As Integer, adr As Integer) 'cunet_poke_Lng(int dat, int adr); 
    ' Note: Write the MSB rewrite data before reading the output device address.
    '            Create Mode to address the writing.
    '            In our efforts to unify the functions PEEK USBCUNET below, POKE, will raise the compatibility POKE_MSB-you let read from the device.
    '            PEEK function for the device which is written by the POKE _LSB it is not possible to read the data written.
    '            device address can not be written.

    Declare Sub cunet_poke_msb Lib "usbcunet.dll" Alias "cunet_poke_msb_s" (ByRef ar As Integer) ' cunet_poke_msb( int *ar ) 

    ' Convenience Cunet Return functions
    ' Note: It can be read quickly so can not Kerukoto be read via Cunet. 
    '           Shared memory access part, such as rotary encoder can be read only at high speed.

    ' Note: Return the state of the contactors.
    '            I / O points  puts read by MRB0
    Declare Sub cunet_peek_mrb0 Lib "usbcunet.dll" Alias "cunet_peek_mrb0_s" (ByRef ar As Integer)

    ' Note: Return the state of the R / W device.
    '            Takes the R / W part of devices I / O points in MRB1-17 array.
    Declare Sub cunet_peek_mrb1 Lib "usbcunet.dll" Alias "cunet_peek_mrb1_s" (ByRef ar As Integer)

    ' Note: Check the presence of cunet communication system errors.
    Declare Function cunet_chk_run Lib "usbcunet.dll" Alias "cunet_chk_run_s" () As Integer

    ' Note: Issuance and delivery request refresh area.
    Declare Function cunet_chk_mfr Lib "usbcunet.dll" Alias "cunet_chk_mfr_s" (sa As Integer) As Integer

    ' Note: Read the refresh request control response audience.
    Declare Function cunet_chk_mcare Lib "usbcunet.dll" Alias "cunet_chk_mcare_s" () As Integer

    ' Note: Read the alive status of the device to hold up
    Declare Function cunet_chk_lcare Lib "usbcunet.dll" Alias "cunet_chk_lcare_s" () As Integer

    ' Note: Read system counter value
    '       It is increased every time this function is called in the V4TM or FMK 
    Declare Function cunet_chk_scnt Lib "usbcunet.dll" Alias "cunet_chk_scnt_s" () As Integer

    ' Note: Specifies the wait time after cunet_init.
    Declare Sub cunet_set_delay Lib "usbcunet.dll" Alias "cunet_set_delay_s" (ms As Integer)

#End Region

End Module
