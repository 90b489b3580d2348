/*
 * Declares P/Invoke entry points into FRB.dll: driver setup and teardown, board selection, version
 * and configuration queries, and per-port send, receive and status calls. The port calls come in
 * two forms: one without a board argument and a ...Board form that takes wBoardNo explicitly.
 * Status codes 0 to 6 are declared as constants. An FRB instance keeps an open/closed flag, and
 * its finalizer calls DriverClose only when that flag is nonzero.
 */
using System;
using System.Windows.Forms;
using System.Runtime.InteropServices;

namespace FRB_Ns
{
    public class FRB
    {
        //--------------------------------
        // デバイス ドライバーの定義
        //--------------------------------

        //--- エラーコード ---
        public const ushort NoError = 0;              // 正常終了
        public const ushort DriverOpenError = 1;      // デバイス ドライバーのオープンエラー
        public const ushort DriverNoOpen = 2;         // デバイス ドライバー未接続
        public const ushort GetDriverVersionError = 3;// デバイス ドライバーのバージョン取得エラー
        public const ushort FindBoardError = 4;       // ボード未検出
        public const ushort ExceedBoardNumber = 5;    // ボード指定番号が、ボード数を超えている
        public const ushort InputParameterError = 6;  // パラメータの入力エラー

        //--------------------------------
        // DLL関数エントリ
        //--------------------------------
        [DllImport("FRB.dll", EntryPoint = "FRB_DriverInit")]
        public static extern ushort DriverInit(out ushort wTotalBoards);
        /// <summary>
        /// Takes no arguments and returns nothing, so the caller gets no status back from closing.
        /// </summary>
        [DllImport("FRB.dll", EntryPoint = "FRB_DriverClose")]
        public static extern void DriverClose();
        /// <summary>
        /// SendSA, ReceiveRA and ReadRAStatus take no board number, unlike their ...Board
        /// counterparts below.
        /// </summary>
        [DllImport("FRB.dll", EntryPoint = "FRB_ActiveBoard")]
        public static extern ushort ActiveBoard(ushort wBoardNo);
        [DllImport("FRB.dll", EntryPoint = "FRB_GetDllVersion")]
        public static extern ushort GetDllVersion();
        [DllImport("FRB.dll", EntryPoint = "FRB_GetDriverVersion")]
        public static extern ushort GetDriverVersion(out ushort wDriverVersion);
        /// <summary>
        /// Returns uint rather than ushort, and all seven board details come back through out
        /// parameters.
        /// </summary>
        [DllImport("FRB.dll", EntryPoint = "FRB_GetConfigAddressSpace")]
        public static extern uint GetConfigAddressSpace(ushort wBoardNo, out uint wAddrBase, out ushort wIrqNo, 
            out ushort wSubVendor, out ushort wSubDevice, out ushort wSubAux, out ushort wSlotBus, out ushort wSlotDevice);
        //--------------------------------
        // DIO制御DLL関数エントリ 
        //--------------------------------
        [DllImport("FRB.dll", EntryPoint = "FRB_SendSA")]
        public static extern ushort SendSA(ushort wPort, ushort SAn, ushort wOutputData);
        [DllImport("FRB.dll", EntryPoint = "FRB_ReceiveRA")]
        public static extern ushort ReceiveRA(ushort wPort, ushort RAn, out ushort wInputData);
        /// <summary>
        /// Unlike the other port calls, wPort is signed here; the status byte is returned through
        /// bRAStatus.
        /// </summary>
        [DllImport("FRB.dll", EntryPoint = "FRB_ReadRAStatus")]
        public static extern ushort ReadRAStatus(Int16 wPort, out byte bRAStatus);
        /// <summary>
        /// Same arguments as SendSA, with wBoardNo placed first.
        /// </summary>
        [DllImport("FRB.dll", EntryPoint = "FRB_SendSABoard")]
        public static extern ushort SendSABoard(ushort wBoardNo, ushort wPort, ushort SAn, ushort wOutputData);
        [DllImport("FRB.dll", EntryPoint = "FRB_ReceiveRABoard")]
        public static extern ushort ReceiveRABoard(ushort wBoardNo, ushort wPort, ushort RAn, out ushort wInputData);
        /// <summary>
        /// Board-number form of ReadRAStatus, and wPort is again Int16 here.
        /// </summary>
        [DllImport("FRB.dll", EntryPoint = "FRB_ReadRAStatusBoard")]
        public static extern ushort ReadRAStatusBoard(ushort wBoardNo, Int16 wPort, out byte bRAStatus);


        //--------------------------------
        // 変数宣言
        //--------------------------------
        private int DriverOpened = 0;

        //初期化処理
        public FRB()
        {
            // Zero means the driver is not open, and the finalizer reads this value.
            DriverOpened = 0;		//未オープン
        }

        //終了処理
        ~FRB()
        {
            // Runs on the garbage collector's finalizer thread, so any DriverClose call made here
            // happens on that thread.
            if (DriverOpened != 0)
            {
                // The flag is reset before DriverClose is reached.
                DriverOpened = 0;		//未オープン
                DriverClose();			//デバイスドライバのアンインストール
            }
        }
    }

}
