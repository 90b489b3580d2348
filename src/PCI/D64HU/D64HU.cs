/*
 * Declares P/Invoke bindings into the native library D64HDLL.dll, together with the short status
 * codes used to check them. ErrCode groups negative codes into ranges, each built from a base
 * value. Functions exposes each native entry point as a static extern method that returns a short,
 * the same type as those codes. The bindings keep no managed state between calls; arguments passed
 * by ref let the native side write results back into the caller's variables. Every call except
 * d64h_scan, d64h_cardinfo_get and d64h_do_buffer_get takes a Byte card ID as its first argument.
 */
using System;
using System.Runtime.InteropServices;

namespace PCI.D64HU
{
    /// <summary>
    /// Each code is a const, so its value is copied into every assembly that uses it at compile
    /// time. A changed number here only reaches other assemblies after they are rebuilt. Success is
    /// zero and every failure code is negative.
    /// </summary>
    public class ErrCode
    {
        //*************************  Error Code *******************************
        // Define Pass Code
        public const short SUCCESS_NO_ERROR = 0;

        // Define Return Code
        // Routine Fail Return
        public const short ERROR_ROUTINE_FAIL_BASE                  = (-100);
        /// <summary>
        /// Each code in a group is the base minus an offset, so this one is -100 - 2 = -102. The
        /// offsets shown in this group run from 2 to 22, giving -102 down to -122.
        /// </summary>
        public const short ERROR_DEVICE_OPEN                        = (ERROR_ROUTINE_FAIL_BASE -2);
        public const short ERROR_DEVICE_CLOSE                       = (ERROR_ROUTINE_FAIL_BASE -3);
        public const short ERROR_DOUBLE_BUFFER_MODE                 = (ERROR_ROUTINE_FAIL_BASE -4);
        public const short ERROR_DI_CONFIG                          = (ERROR_ROUTINE_FAIL_BASE -5);
        public const short ERROR_DI_ASYNC_CLEAR                     = (ERROR_ROUTINE_FAIL_BASE -6);
        public const short ERROR_DI_ASYNC_CHECK                     = (ERROR_ROUTINE_FAIL_BASE -7);
        public const short ERROR_DI_ASYNC_HALF_READY                = (ERROR_ROUTINE_FAIL_BASE -8);
        public const short ERROR_DI_PIO_READ                        = (ERROR_ROUTINE_FAIL_BASE -9);
        public const short ERROR_DO_CONFIG                          = (ERROR_ROUTINE_FAIL_BASE -10);
        public const short ERROR_DO_ASYNC_CLEAR                     = (ERROR_ROUTINE_FAIL_BASE -11);
        public const short ERROR_DO_ASYNC_CHECK                     = (ERROR_ROUTINE_FAIL_BASE -12);
        public const short ERROR_DO_PIO_READ                        = (ERROR_ROUTINE_FAIL_BASE -13);
        public const short ERROR_DO_PIO_WRITE                       = (ERROR_ROUTINE_FAIL_BASE -14);
        public const short ERROR_DO_PIO_LINE_WRITE                  = (ERROR_ROUTINE_FAIL_BASE -15);
        public const short ERROR_CONTINUE_DI_START                  = (ERROR_ROUTINE_FAIL_BASE -16);
        public const short ERROR_CONTINUE_DO_START                  = (ERROR_ROUTINE_FAIL_BASE -17);
        public const short ERROR_FIFO_STATUS_GET                    = (ERROR_ROUTINE_FAIL_BASE -18);
        public const short ERROR_DO_EXT_TRIGLINE_WRITE              = (ERROR_ROUTINE_FAIL_BASE -19);
        public const short ERROR_DO_ASYNC_HALF_READY                = (ERROR_ROUTINE_FAIL_BASE -20);
        public const short ERROR_DIGITAL_FILTER_SET                 = (ERROR_ROUTINE_FAIL_BASE -21);
        public const short ERROR_OREQ_WIDTH_SET                     = (ERROR_ROUTINE_FAIL_BASE -22);
        
        // Invalid Parameter
        public const short ERROR_INVALID_PARAMETER_BASE             = (-200);
        /// <summary>
        /// The parameter group starts one below its base: -200 - 1 = -201, down to -221 for
        /// ERROR_INVALID_OREG_WIDTH.
        /// </summary>
        public const short ERROR_INVALID_CARD_ID                    = (ERROR_INVALID_PARAMETER_BASE -1);
        public const short ERROR_INVALID_SCANNED_INDEX              = (ERROR_INVALID_PARAMETER_BASE -2);
        public const short ERROR_CARD_ID_DUPLICATED                 = (ERROR_INVALID_PARAMETER_BASE -3);
        /// <summary>
        /// ERROR_INVILID_DOUBLE_BUFFER_MODE (-204) and ERROR_INVALID_DOUBLE_BUFFER_MODE (-212)
        /// differ by one letter but hold different values, so a comparison has to name the exact
        /// constant meant.
        /// </summary>
        public const short ERROR_INVILID_DOUBLE_BUFFER_MODE         = (ERROR_INVALID_PARAMETER_BASE -4);
        public const short ERROR_INVALID_PORT_LINE                  = (ERROR_INVALID_PARAMETER_BASE -5);
        public const short ERROR_INVALID_TRIGGER_SOURCE             = (ERROR_INVALID_PARAMETER_BASE -6);
        public const short ERROR_INVALID_TRIGGER_ENABLE             = (ERROR_INVALID_PARAMETER_BASE -7);
        public const short ERROR_INVALID_TRIGGER_POLARITY           = (ERROR_INVALID_PARAMETER_BASE -8);
        public const short ERROR_INVALID_IREQ_POLARITY              = (ERROR_INVALID_PARAMETER_BASE -9);
        public const short ERROR_INVALID_OTRIG_LEVEL                = (ERROR_INVALID_PARAMETER_BASE -10);
        public const short ERROR_INVALID_OREG_ENABLE                = (ERROR_INVALID_PARAMETER_BASE -11);
        public const short ERROR_INVALID_DOUBLE_BUFFER_MODE         = (ERROR_INVALID_PARAMETER_BASE -12);
        public const short ERROR_INVALID_SYNCH_OP_MODE              = (ERROR_INVALID_PARAMETER_BASE -13);
        public const short ERROR_SAMPLE_COUNT_IS_ODD                = (ERROR_INVALID_PARAMETER_BASE -14);
        public const short ERROR_INVALID_DO_ITERATIONS              = (ERROR_INVALID_PARAMETER_BASE -15);
        public const short ERROR_INVALID_EVENT_ACTION               = (ERROR_INVALID_PARAMETER_BASE -16);
        public const short ERROR_INVALID_CALLBACK_ADDRESS           = (ERROR_INVALID_PARAMETER_BASE -17);
        public const short ERROR_INVALID_BUFFER_ADDRESS             = (ERROR_INVALID_PARAMETER_BASE -18);
        public const short ERROR_INVALID_PATTERN_SIZE               = (ERROR_INVALID_PARAMETER_BASE -19);
        public const short ERROR_INVALID_FILTER_SETTING             = (ERROR_INVALID_PARAMETER_BASE -20);
        public const short ERROR_INVALID_OREG_WIDTH                 = (ERROR_INVALID_PARAMETER_BASE -21);
        
        // Run-Time Error
        public const short ERROR_RUNTIME_BASE                       = (-300);
        /// <summary>
        /// Run-time offsets begin at 16 rather than 1, so the values here run from -316 to -326.
        /// </summary>
        public const short ERROR_NO_CARD_FOUND                      = (ERROR_RUNTIME_BASE -16);
        public const short ERROR_MEMORY_MAP                         = (ERROR_RUNTIME_BASE -17);
        public const short ERROR_MEMORY_UNMAP                       = (ERROR_RUNTIME_BASE -18);
        public const short ERROR_ACCESS_VIOLATION_DATA_COPY         = (ERROR_RUNTIME_BASE -19);
        public const short ERROR_VARIABLE_PITCH_SET                 = (ERROR_RUNTIME_BASE -20);
        public const short ERROR_DI_EVENT_ATTACH                    = (ERROR_RUNTIME_BASE -21);
        public const short ERROR_DI_EVENT_DETACH                    = (ERROR_RUNTIME_BASE -22);
        public const short ERROR_DO_EVENT_ATTACH                    = (ERROR_RUNTIME_BASE -23);
        public const short ERROR_DO_EVENT_DETACH                    = (ERROR_RUNTIME_BASE -24);
        public const short ERROR_EVENT_CREATE_FAILED                = (ERROR_RUNTIME_BASE -25);
        public const short ERROR_OVERLAP_EVENT_CREATE               = (ERROR_RUNTIME_BASE -26);

        // Driver Error
        public const short ERROR_IOCTL_FAILED                       = (-361);
        /// <summary>
        /// The two driver codes are plain literals rather than base offsets. Their values, -361 and
        /// -362, fall between the run-time group, which ends at -326, and the DIO group, which
        /// starts at -501.
        /// </summary>
        public const short ERROR_UNDEFINED_EXCEPTION                = (-362);
    
        // DIO Run_Time
        public const short ERROR_DIO_RUNTIME_BASE                   = (-500);
        /// <summary>
        /// The values here run from -500 - 1 = -501 to -500 - 16 = -516 for the last entry. Callers
        /// compare codes by value, so any code added to a group must use an offset not yet taken.
        /// </summary>
        public const short ERROR_DEVICE_POWER_DOWN                  = (ERROR_DIO_RUNTIME_BASE -1);
        public const short ERROR_INVALID_MAPPED_ADDRESS             = (ERROR_DIO_RUNTIME_BASE -2);
        public const short ERROR_BUFFER_NOT_ENOUGH                  = (ERROR_DIO_RUNTIME_BASE -3);
        public const short ERROR_DMA_NOT_AVAILABLE                  = (ERROR_DIO_RUNTIME_BASE -4);
        public const short ERROR_DMA_NOT_COMPLETE                   = (ERROR_DIO_RUNTIME_BASE -5);
        public const short ERROR_DMA_NOT_STARTED                    = (ERROR_DIO_RUNTIME_BASE -6);
        public const short ERROR_DMA_NOT_PAUSED                     = (ERROR_DIO_RUNTIME_BASE -7);
        public const short ERROR_DMA_IS_PAUSED                      = (ERROR_DIO_RUNTIME_BASE -8);
        public const short ERROR_DMA_IN_PROGRESS                    = (ERROR_DIO_RUNTIME_BASE -9);
        public const short ERROR_INVALID_SAMPLE_RATE                = (ERROR_DIO_RUNTIME_BASE -10);
        public const short ERROR_SAMPLE_COUNT_TOO_LARGE             = (ERROR_DIO_RUNTIME_BASE -11);
        public const short ERROR_SYNCH_OP_WITH_DOUBLE_BUFFER_MODE   = (ERROR_DIO_RUNTIME_BASE -12);
        public const short ERROR_SYNCH_OP_WITH_ASYNC_CHECK          = (ERROR_DIO_RUNTIME_BASE -13);
        public const short ERROR_UNSUPPORTED_SETTING                = (ERROR_DIO_RUNTIME_BASE -14);
        public const short ERROR_PATTERN_OUT_WITH_DOUBLE_BUFFER_MODE= (ERROR_DIO_RUNTIME_BASE -15);
        public const short ERROR_PATTERN_OUT_IN_PROGRESS            = (ERROR_DIO_RUNTIME_BASE -16);
    }



    /// <summary>
    /// The DLL is located, and each entry point bound, on that function's first call. A missing
    /// library or export therefore surfaces then as DllNotFoundException or
    /// EntryPointNotFoundException, not at startup. No CharSet or CallingConvention is set, so the
    /// platform defaults apply to every declaration.
    /// </summary>
    public class Functions
    {
        //*************************  Scan Card Function  *******************************
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_scan(ref short pCardNum, ref Byte pAvailCards);
        /// <summary>
        /// A ref parameter passes the address of the caller's variable, which the native call may
        /// overwrite. Here pCardID, like pAvailCards in d64h_scan, points at a single Byte.
        /// </summary>
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_cardinfo_get(UInt16 ScannedIndex, ref Byte pCardID);

        //*************************  Base Function  *************************************
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_open(Byte bCardID);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_close(Byte bCardID);
        /// <summary>
        /// The delegate is marshalled to a native function pointer. If the native side keeps that
        /// pointer for later events, the managed delegate must stay referenced for as long as it
        /// can be called. Otherwise the garbage collector may reclaim it while native code still
        /// holds the pointer.
        /// </summary>
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_di_event_callback(Byte bCardID, UInt16 wEventEnable, UInt16 wEventType, MulticastDelegate callbackAddr);
        /// <summary>
        /// The same marshalling and delegate lifetime rule applies here as for the input-event
        /// callback above.
        /// </summary>
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_do_event_callback(Byte bCardID, UInt16 wEventEnable, UInt16 wEventType, MulticastDelegate callbackAddr);

        //*************************  Discrete Input Function  ***************************
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_di_config(Byte bCardID,
                                                  UInt16 wTrigSource,
                                                  UInt16 wExtTrigEnable,
                                                  UInt16 wTrigPolarity,
                                                  UInt16 wI_REQ_Polarity);
        /// <summary>
        /// Three results come back through ref UInt32 variables, a size and two addresses, each
        /// written into the caller's variable.
        /// </summary>
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_di_buffer_get(Byte bCardID, ref UInt32 pMemSize, ref UInt32 pLowBufAddr, ref UInt32 pHighBufAddr);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_di_available_memory(Byte bCardID, ref UInt32 pMemSize);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_di_async_clear(Byte bCardID, ref UInt32 pAccessCount);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_di_async_check(Byte bCardID, ref Byte pStopped, ref UInt32 pAccessCount);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_di_async_dblbuf_mode(Byte bCardID, UInt16 wDblBufEnable);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_di_async_dblbuf_halfready(Byte bCardID, ref Byte pHalfReady, ref short pBufIndex);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_di_async_dblbuf_transfer(Byte bCardID, ref UInt32 pBuffer);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_di_readport(Byte bCardID, ref UInt32 pValue);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_di_readline(Byte bCardID, UInt16 wLine, ref UInt16 pValue);
        /// <summary>
        /// pBuffer passes the address of a single UInt32, and the declaration carries no length.
        /// The number of samples travels separately in dwSampleCount, so the memory from that
        /// address onward has to cover it.
        /// </summary>
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_conti_readport(Byte bCardID, ref UInt32 pBuffer, UInt32 dwSampleCount, Double fSampleRate, UInt16 wSyncMode);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_conti_di_status(Byte bCardID, ref UInt16 pStatus);
        

        //*************************  Discrete Output Function  ***************************
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_do_config(Byte bCardID, UInt16 wTrigSource, UInt16 wO_REQ_Enable, UInt16 wOutTrigHigh);
        /// <summary>
        /// Unlike d64h_di_buffer_get, this declaration takes no card ID, only the three ref
        /// outputs.
        /// </summary>
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_do_buffer_get(ref UInt32 pMemSize, ref UInt32 pLowBufAddr, ref UInt32 pHighBufAddr);                       
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_do_available_memory(Byte bCardID, ref UInt32 pMemSize);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_do_async_clear(Byte bCardID, ref UInt32 pAccessCount);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_do_async_check(Byte bCardID, ref Byte pStopped, ref UInt32 pAccessCount);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_do_async_dblbuf_mode(Byte bCardID, UInt16 wDblBufEnable);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_do_async_dblbuf_halfready(Byte bCardID, ref Byte pHalfReady, ref short pBufIndex);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_do_async_dblbuf_transfer(Byte bCardID, ref UInt32 pBuffer);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_conti_do_status(Byte bCardID, ref UInt16 pStatus);        
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_do_readport(Byte bCardID, ref UInt32 pValue);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_do_readline(Byte bCardID, UInt16 wLine, ref UInt16 pValue);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_do_writeport(Byte bCardID, UInt32 dwValue);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_do_writeline(Byte bCardID, UInt16 wLine, UInt16 wValue);
        /// <summary>
        /// This call uses the same buffer convention as d64h_conti_readport, but wIterations sits
        /// between the sample count and the rate. The argument order therefore differs from the
        /// input call.
        /// </summary>
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_conti_writeport(Byte bCardID, ref UInt32 pBuffer, UInt32 dwSampleCount, UInt16 wIterations, Double fSampleRate, UInt16 wSyncMode);
        /// <summary>
        /// Unlike d64h_conti_writeport, this call takes no sync mode or iteration count, only
        /// buffer, sample count and rate.
        /// </summary>
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_conti_pattern_write(Byte bCardID, ref UInt32 pBuffer, UInt32 dwSampleCount, Double fSampleRate);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_do_ext_trigline_write(Byte bCardID, UInt16 wValue);
    
        //*************************  Filter Function  *************************************
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_DI_filter_set(Byte bCardID, UInt16 wDIFilter);
        /// <summary>
        /// Each filter setter takes one UInt16 setting for a single signal. The codes whose names
        /// match are ERROR_INVALID_FILTER_SETTING (-220) and ERROR_DIGITAL_FILTER_SET (-121).
        /// </summary>
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_IREQ_filter_set(Byte bCardID, UInt16 wIREQFilter);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_OACK_filter_set(Byte bCardID, UInt16 wOACKFilter);
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_ITRG_filter_set(Byte bCardID, UInt16 wITRGFilter);
        /// <summary>
        /// This call sets a width rather than a filter. The codes whose names match are
        /// ERROR_INVALID_OREG_WIDTH (-221) and ERROR_OREQ_WIDTH_SET (-122).
        /// </summary>
        [DllImport("D64HDLL.dll")]
        public static extern short d64h_OREQ_width_set(Byte bCardID, UInt16 wOREQWidth);
    }
    
}
