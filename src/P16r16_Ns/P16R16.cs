namespace P16r16_Ns
{
	/// <summary>
	/// Each extern resolves P16R16.DLL at its first call, so a missing DLL surfaces as
	/// DllNotFoundException on that call and not when the class loads.
	/// </summary>
	internal class P16r16
	{
		///********************************************
		/// error's value
		///********************************************

		/// <summary>
		/// Success return value / 成功
		/// </summary>
		public const uint NoError = 0;

		/// <summary>
		/// P16R16 driver handle error / 驱动句柄 Error
		/// </summary>
		public const uint DriverHandleError = 1;

		/// <summary>
		/// P16R16 driver calling has error / 驱动调用 有错误
		/// </summary>
		public const uint DriverCallError = 2;

		/// <summary>
		/// Not found any P16R16 borad / 没有发现任何 P16R16 板卡
		/// </summary>
		public const uint NotFoundBoard = 3;

		/// <summary>
		/// Find the board going wrong / 发现板卡错误
		/// </summary>
		public const uint FindBoardError = 4;

		// << Borad ID Error
		/// <summary>
		/// Excde the P16R16 board number / 超出P16R16板卡号
		/// </summary>
		public const uint ExceedBoardNumber = 5;

		// boards TypeID
		/// <summary>
		/// board type value / P16R16的板卡类型
		/// </summary>
		public const uint TYPE_P16R16 = 0;

		/// <summary>
		/// board type value / P8R8的板卡类型
		/// </summary>
		public const uint TYPE_P8R8 = 1;

		/// <summary>
		/// board type value / TMC12的板卡类型
		/// </summary>
		public const uint TYPE_TMC12 = 2;

		/// <summary>
		/// board type value / DA16的板卡类型
		/// </summary>
		public const uint TYPE_DA16 = 3;

		/// <summary>
		/// board type value / DA8的板卡类型
		/// </summary>
		public const uint TYPE_DA8 = 4;

		/// <summary>
		/// Float subtract / 浮点数相减
		/// </summary>
		/// <param name="fA"></param>
		/// <param name="fb"></param>
		/// <returns></returns>
		[System.Runtime.InteropServices.DllImport("P16R16.DLL", EntryPoint = "PCI_FloatSub2")]
        public static extern float FloatSub2(float fA, float fb);


        /// <summary>
		/// Short subtract / short整数相减
		/// </summary>
		/// <param name="sA"></param>
		/// <param name="sb"></param>
		/// <returns></returns>
		[System.Runtime.InteropServices.DllImport("P16R16.DLL", EntryPoint = "PCI_ShortSub2")]
		public static extern short ShortSub2(short sA, short sb);


		/// <summary>
		/// This returns the version of the DLL itself, and it does not need DriverInit to have been
		/// called.
		/// </summary>
		[System.Runtime.InteropServices.DllImport("P16R16.DLL", EntryPoint = "PCI_GetDllVersion")]
		public static extern ushort GetDllVersion();

		/// <summary>
		/// Opens the driver and writes the number of installed cards to wTotalBoards. The returned
		/// code is compared with NoError and the other error constants in this class. Call this
		/// before any other driver function and pair it with DriverClose.
		/// </summary>
		[System.Runtime.InteropServices.DllImport("P16R16.DLL", EntryPoint = "PCI_DriverInit")]
		public static extern ushort DriverInit(out ushort wTotalBoards);

		/// <summary>
		/// Closes the driver opened by DriverInit. The card functions need DriverInit to be called
		/// again after this.
		/// </summary>
		[System.Runtime.InteropServices.DllImport("P16R16.DLL", EntryPoint = "PCI_DriverClose")]
		public static extern void DriverClose();

		/// <summary>
		/// The return value is a status code, and the version itself comes back through
		/// wVxdVersion.
		/// </summary>
		[System.Runtime.InteropServices.DllImport("P16R16.DLL", EntryPoint = "PCI_GetDriverVersion")]
		public static extern ushort GetDriverVersion(out ushort wVxdVersion);

		/// <summary>
		/// wBoardNo selects a card among the wTotalBoards reported by DriverInit. A number outside
		/// that count is expected to give ExceedBoardNumber. TypeID is matched against the TYPE_
		/// constants, and the six address outputs report the card's address spaces.
		/// </summary>
		[System.Runtime.InteropServices.DllImport("P16R16.DLL", EntryPoint = "PCI_GetConfigAddressSpace")]
		public static extern ushort GetConfigAddressSpace(ushort wBoardNo, out ushort TypeID, out ushort wAddress0, out ushort wAddress1, out ushort wAddress2, out ushort wAddress3, out ushort wAddress4, out ushort wAddress5);




		/// <summary>
		/// DO 16 channel / 输出16个通道的电平
		/// </summary>
		/// <param name="BaseAddr"></param>
		/// <param name="OutData"></param>
		/// <returns></returns>
		[System.Runtime.InteropServices.DllImport("P16R16.DLL", EntryPoint = "PCI_DO16")]
		public static extern uint DO16(uint BaseAddr, uint OutData);

		/// <summary>
		/// DI 16 channel / 输入16个通道的电平
		/// </summary>
		/// <param name="BaseAddr"></param>
		/// <returns></returns>
		[System.Runtime.InteropServices.DllImport("P16R16.DLL", EntryPoint = "PCI_DI16")]
		public static extern uint DI16(uint BaseAddr);

		/// <summary>
		/// DO 8 channel / 输出8个通道的电平
		/// </summary>
		/// <param name="BaseAddr"></param>
		/// <param name="OutData"></param>
		[System.Runtime.InteropServices.DllImport("P16R16.DLL", EntryPoint = "PCI_DO8")]
		public static extern void DO8(uint BaseAddr, uint OutData);

		/// <summary>
		/// DI 8 channel / 输入8个通道的电平
		/// </summary>
		/// <param name="BaseAddr"></param>
		/// <returns></returns>
		[System.Runtime.InteropServices.DllImport("P16R16.DLL", EntryPoint = "PCI_DI8")]
		public static extern ushort DI8(uint BaseAddr);
	}
}
