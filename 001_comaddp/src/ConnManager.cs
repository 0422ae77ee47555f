/*
 * Enables or disables one Windows network connection, chosen by its GUID, through the shell's COM
 * connection manager. The string overload parses the GUID and hands off to the Guid overload. That
 * overload creates the manager and enumerates connections one at a time. It reads each
 * connection's properties until the GUID matches, then calls Connect or Disconnect with a small
 * retry budget. It then releases the manager and pauses 500 ms before returning whether the call
 * succeeded.
 */
using System;
using System.Runtime.InteropServices;

namespace comaddp
{
    public partial class ConnManager
    {
        #region Component Object Interfaces

        #region INetConnectionManager
        /// <summary>
        /// PreserveSig makes each method return its HRESULT as an int instead of throwing, so
        /// callers must test for 0 themselves.
        /// </summary>
        [ComImport]
        [ComVisible(true)]
        [Guid("C08956A2-1CD3-11D1-B1C5-00805FC1270E")]
        [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
        private interface INetConnectionManager
        {
            [PreserveSig]
            int EnumConnections([In] NETCONMGR_ENUM_FLAGS Flags, out IEnumNetConnection ppEnum);
        }
        #endregion

        #region ConnectionManager
        /// <summary>
        /// Because this is a ComImport class with a Guid, using new on it creates the COM object by
        /// that CLSID, and casting it to an interface performs QueryInterface.
        /// </summary>
        [ComImport]
        [Guid("BA126AD1-2166-11D1-B1D0-00805FC1270E")]
        private class ConnectionManager
        {
        }
        #endregion

        #region IEnumNetConnection

        /// <summary>
        /// Only Next is used here. It asks for one element per call, so a single out parameter is
        /// enough.
        /// </summary>
        [
        ComImport,
        ComVisible(true), Guid("C08956A0-1CD3-11D1-B1C5-00805FC1270E"),
        InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)
        ]
        private interface IEnumNetConnection
        {
            [PreserveSig]
            int Next([In] int celt, out INetConnection pprgelt, out int pcFetched);
            [PreserveSig]
            int Skip([In] int cFilters);
            [PreserveSig]
            int Reset();
            [PreserveSig]
            int Clone(out IEnumNetConnection ppEnum);
        }

        #endregion

        #region INetConnection

        /// <summary>
        /// EnableConnection uses GetProperties to match the GUID, and Connect or Disconnect to
        /// change the state.
        /// </summary>
        [
        ComImport,
        ComVisible(true), Guid("C08956A1-1CD3-11D1-B1C5-00805FC1270E"),
        InterfaceType(ComInterfaceType.InterfaceIsIUnknown)
        ]
        private interface INetConnection
        {
            [PreserveSig]
            int Connect();

            [PreserveSig]
            int Disconnect();

            [PreserveSig]
            int Delete();

            [PreserveSig]
            int Duplicate([In] string pszwDuplicateName, out INetConnection ppCon);

            [PreserveSig]
            int GetProperties(ref NETCON_PROPERTIES ppProps);

            [PreserveSig]
            int GetUiObjectClassId(out Guid pclsid);

            [PreserveSig]
            int Rename([In] string pszwNewName);
        }

        #endregion

        #region NETCON_PROPERTIES

        /// <summary>
        /// Sequential layout means field order must match the native structure exactly. The two
        /// strings marshal as wide-character pointers.
        /// </summary>
        [StructLayout(LayoutKind.Sequential), ComVisible(false)]
        private class NETCON_PROPERTIES
        {
            public Guid guidId;
            [MarshalAs(UnmanagedType.LPWStr)]
            public string pszwName;
            [MarshalAs(UnmanagedType.LPWStr)]
            public string pszwDeviceName;
            public NETCON_STATUS Status;
            public NETCON_MEDIATYPE MediaType;
            public UInt32 dwCharacter;
            public Guid clsidThisObject;
            public Guid clsidUiObject;
        };

        #endregion

        #endregion

        #region Enumerations

        private enum NETCONMGR_ENUM_FLAGS
        {
            NCME_DEFAULT = 0
        };

        /// <summary>
        /// Values count up from 0 in declaration order, so reordering members would change which
        /// native value each name maps to.
        /// </summary>
        private enum NETCON_MEDIATYPE
        {
            NCM_NONE = 0,
            NCM_DIRECT,
            NCM_ISDN,
            NCM_LAN,
            NCM_PHONE,
            NCM_TUNNEL,
            NCM_PPPOE,
            NCM_BRIDGE,
            NCM_SHAREDACCESSHOST_LAN,
            NCM_SHAREDACCESSHOST_RAS
        };

        /// <summary>
        /// As with media types, the numeric values come from member order, starting at 0.
        /// </summary>
        private enum NETCON_STATUS
        {
            NCS_DISCONNECTED,
            NCS_CONNECTING,
            NCS_CONNECTED,
            NCS_DISCONNECTING,
            NCS_HARDWARE_NOT_PRESENT,
            NCS_HARDWARE_DISABLED,
            NCS_HARDWARE_MALFUNCTION,
            NCS_MEDIA_DISCONNECTED,
            NCS_AUTHENTICATING,
            NCS_AUTHENTICATION_SUCCEEDED,
            NCS_AUTHENTICATION_FAILED,
            NCS_INVALID_ADDRESS,
            NCS_CREDENTIALS_REQUIRED
        };

        /// <summary>
        /// FACILITY_SSPI and FACILITY_SECURITY share 9, which C# allows. ErrorCOMToWin32 consults
        /// only WIN32 (7) and WINDOWS (8).
        /// </summary>
        private enum FacilityCodes
        {
            FACILITY_WINDOWSUPDATE = 36,
            FACILITY_WINDOWS_CE = 24,
            FACILITY_WINDOWS = 8,
            FACILITY_URT = 19,
            FACILITY_UMI = 22,
            FACILITY_SXS = 23,
            FACILITY_STORAGE = 3,
            FACILITY_STATE_MANAGEMENT = 34,
            FACILITY_SSPI = 9,
            FACILITY_SCARD = 16,
            FACILITY_SETUPAPI = 15,
            FACILITY_SECURITY = 9,
            FACILITY_RPC = 1,
            FACILITY_WIN32 = 7,
            FACILITY_CONTROL = 10,
            FACILITY_NULL = 0,
            FACILITY_METADIRECTORY = 35,
            FACILITY_MSMQ = 14,
            FACILITY_MEDIASERVER = 13,
            FACILITY_INTERNET = 12,
            FACILITY_ITF = 4,
            FACILITY_HTTP = 25,
            FACILITY_DPLAY = 21,
            FACILITY_DISPATCH = 2,
            FACILITY_DIRECTORYSERVICE = 37,
            FACILITY_CONFIGURATION = 33,
            FACILITY_COMPLUS = 17,
            FACILITY_CERT = 11,
            FACILITY_BACKGROUNDCOPY = 32,
            FACILITY_ACS = 20,
            FACILITY_AAF = 18
        };
        #endregion

		/// <summary>
		/// Any exception, such as a FormatException from the Guid constructor, becomes false.
		/// Guid's string constructor accepts both braced and unbraced forms.
		/// </summary>
		public static bool EnableConnection(string sGuid, bool bEnable)
		{
			try
			{
				sGuid.Trim("{}".ToCharArray());
				Guid id = new Guid(sGuid);
				return EnableConnection(id, bEnable);
			}
			catch
			{
				return false;
			}
		}

		/// <summary>
		/// Returns true only when a connection with this id is found and Connect or Disconnect
		/// returns 0. Exceptions thrown after creation still propagate, but only after the finally
		/// block releases the manager.
		/// </summary>
		public static bool EnableConnection(Guid guidId, bool bEnable)
		{
			bool bSucceed = false;

			ConnectionManager ncManager;
			try
			{
				// If the COM object cannot be created, the method returns false without sleeping.
				ncManager = new ConnectionManager();
			}
			catch
			{
				return false;
			}

			int hr;

			try
			{
				INetConnectionManager ncm = (INetConnectionManager)ncManager;
				// Any nonzero HRESULT skips straight to the release in finally, leaving bSucceed
				// false.
				hr = ncm.EnumConnections(NETCONMGR_ENUM_FLAGS.NCME_DEFAULT, out IEnumNetConnection con);
				if (hr == 0)
				{
					bool bFound = false;
					// Next returns 0 only when it fetched an element, so the end of the list
					// (S_FALSE, 1) stops the loop. bFound is tested only after Next has already
					// run.
					while (con.Next(1, out INetConnection conn, out int nInt) == 0 && !bFound)
					{
						NETCON_PROPERTIES connProps = new NETCON_PROPERTIES();
						hr = conn.GetProperties(ref connProps);

						if (hr == 0)
						{
							if (guidId.Equals(connProps.guidId))
							{
								// keep trying to disable/enable the connection until we get valid status
								// like the connection manager control in the Network and Dialup Connections
								// folder
								int nRetries = 3;
								// With nRetries at 3, Connect is tried at most three times: after
								// the third failure, --nRetries reaches 0 and the loop breaks. It
								// repeats only while the failure converts to ERROR_RETRY.
								if (bEnable)
								{
									do
									{
										bSucceed = (hr = conn.Connect()) == 0;
										if (bSucceed)
											break;

										if (--nRetries == 0)
											break;
									} while (ErrorCOMToWin32(hr) == ERROR_RETRY);
								}
								else
								{
									// Same budget: failures decrement nRetries to 2, 1 and then 0,
									// so the third failure ends the loop through the condition.
									do
									{
										bSucceed = (hr = conn.Disconnect()) == 0;
										if (bSucceed)
											break;
									} while (--nRetries > 0 && ErrorCOMToWin32(hr) == ERROR_RETRY);
								}
								// This is set even when the operation failed, so no later
								// connection is examined and the result stays false.
								bFound = true;
							}

							// We need to free the PROPERTIES structure
							IntPtr pConnProps = Marshal.AllocCoTaskMem(Marshal.SizeOf(connProps));
							// Copies the managed fields into a CoTaskMem block in native layout,
							// which is then passed to NcFreeNetconProperties.
							Marshal.StructureToPtr(connProps, pConnProps, false);
							NcFreeNetconProperties(pConnProps);
						}

						conn = null;
					}
					con = null;
				}
				ncm = null;
			}
			finally
			{
				// Releasing here drops the wrapper's reference deterministically instead of
				// waiting for garbage collection.
				Marshal.ReleaseComObject(ncManager);
			}

			// Too fast, network goes down, Windows doesn't see this network as primary anymore
			System.Threading.Thread.Sleep(500);

			return bSucceed;
		}

		/// <summary>
		/// Example: for 0x800704D5, &gt;&gt; on an int sign-extends 0x8007, but the 0x1fff mask
		/// keeps 13 bits, giving 7.
		/// </summary>
		private static int HRESULT_FACILITY(int hr)
        {
            return (((hr) >> 16) & 0x1fff);
        }

        /// <summary>
        /// For 0x800704D5, the low 16 bits are 0x04D5, which is 1237.
        /// </summary>
        private static int HRESULT_CODE(int hr)
        {
            return ((hr) & 0xFFFF);
        }
        private const int ERROR_RETRY = 1237;

		/// <summary>
		/// Other HRESULTs come back unchanged. A failure HRESULT is negative, so it never equals
		/// ERROR_RETRY and the retry loops stop.
		/// </summary>
		private static int ErrorCOMToWin32(int hr)
        {
            int facility = HRESULT_FACILITY(hr);

            // Is this an error that has a facility of FACILITY_WIN32? If so then retrieve the error code
            // which would be the Win32 error code and return that value.
            if (facility == (int)FacilityCodes.FACILITY_WIN32 || facility == (int)FacilityCodes.FACILITY_WINDOWS)
            {
                return HRESULT_CODE(hr);
            }
            // fail with whatever it was
            return hr;
        }

        /// <summary>
        /// Receives the unmanaged properties block built in EnableConnection.
        /// </summary>
        [DllImport("netshell.dll", CharSet = CharSet.Auto)]
        static extern void NcFreeNetconProperties(IntPtr pProps);
    }
}
