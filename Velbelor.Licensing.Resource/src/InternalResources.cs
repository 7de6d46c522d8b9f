/*
 * Builds, on first use, one in-memory table mapping a 32-bit hardware id to four 16-bit numbers,
 * and answers lookups by id with those numbers as decimal strings. The constructor defines the
 * five columns, adds the fixed rows, then accepts changes; afterward the table is only read.
 * Callers reach it through a lazily created instance guarded by a lock.
 */
using System;
using System.Data;

namespace Velbelor.Licensing.Resource
{    
	internal class InternalResources
	{
        private const string CN_HID = "HID";
        private const string CN_PWD1 = "PWD1";
        private const string CN_PWD2 = "PWD2";
        private const string CN_PWD3 = "PWD3";
        private const string CN_PWD4 = "PWD4";

        private static object mSyncObject = new object();
        private static InternalResources mInstance = null;

        private DataTable mInvalidHardwareSet = null;

	    #region Initializations
        /// <summary>
        /// Rows are added by position, so each value order must match the column order HID, PWD1 to
        /// PWD4 set up in InitInValidHardwareSet, which has to run first.
        /// </summary>
        private void InitHardwareData()
        {
            mInvalidHardwareSet.Rows.Add(0, 0, 0, 0, 0);

            // Convert.ToUInt32 with base 16 parses the hex text into a uint for the HID column;
            // the remaining values must fit a ushort, 0 to 65535.
            mInvalidHardwareSet.Rows.Add(Convert.ToUInt32("198636A1", 16), 56413, 21151, 1934, 17761);
            mInvalidHardwareSet.Rows.Add(Convert.ToUInt32("1D86368A", 16), 20363, 63885, 908, 19306);
        }

        private void InitInValidHardwareSet()
        {
            this.mInvalidHardwareSet = new DataTable();

            // The column names are also used as text in the Select filter and in the row indexers,
            // so these constants must stay in step with those lookups.
            mInvalidHardwareSet.Columns.Add(CN_HID, typeof(System.UInt32));
            mInvalidHardwareSet.Columns.Add(CN_PWD1, typeof(ushort));
            mInvalidHardwareSet.Columns.Add(CN_PWD2, typeof(ushort));
            mInvalidHardwareSet.Columns.Add(CN_PWD3, typeof(ushort));
            mInvalidHardwareSet.Columns.Add(CN_PWD4, typeof(ushort));

            mInvalidHardwareSet.AcceptChanges();
        }

        private InternalResources()
        {
            this.InitInValidHardwareSet();
            this.InitHardwareData();

            mInvalidHardwareSet.AcceptChanges();
        }
        #endregion Initializations

        #region Interface
	    #region Common Interface
        internal static InternalResources Instance
        {
            get
            {
                // Every call takes the lock, so even when several threads arrive together the
                // instance is created only once.
                lock (mSyncObject)
                {
                    if (mInstance == null)
                        mInstance = new InternalResources();
                    return mInstance;
                }
            }            
        }

        /// <summary>
        /// Returns true only when a row matched and all four values were read; otherwise it returns
        /// false with every out string empty.
        /// </summary>
        internal bool ReadInfoWithHID(uint uiHID, out string sInfo1, out string sInfo2, out string sInfo3, out string sInfo4)
        {
            bool bRet = false;
            sInfo1 = string.Empty;
            sInfo2 = string.Empty;
            sInfo3 = string.Empty;
            sInfo4 = string.Empty;

            if ((this.mInvalidHardwareSet != null) && (mInvalidHardwareSet.Rows != null) && (mInvalidHardwareSet.Rows.Count > 0))
            {
                //Select valid entry only
                DataRow[] oFoundSet = mInvalidHardwareSet.Select("HID=" + Convert.ToString(uiHID));

                // The filter is the decimal text of the id, e.g. uiHID 1 gives "HID=1", matching
                // rows whose HID equals 1.
                if ((oFoundSet != null) && (oFoundSet.Length > 0))
                {
                    // If several rows share the id, the last one returned by Select is used.
                    int j = oFoundSet.Length - 1;
                    try
                    {
                        sInfo1 = Convert.ToString(oFoundSet[j][CN_PWD1]);
                        sInfo2 = Convert.ToString(oFoundSet[j][CN_PWD2]);
                        sInfo3 = Convert.ToString(oFoundSet[j][CN_PWD3]);
                        sInfo4 = Convert.ToString(oFoundSet[j][CN_PWD4]);
                        bRet = true;
                    }
                    catch
                    {
                        // Any failure while reading the row resets all four outputs, so a partly
                        // filled set is never returned.
                        sInfo1 = string.Empty;
                        sInfo2 = string.Empty;
                        sInfo3 = string.Empty;
                        sInfo4 = string.Empty;
                    }
                }
            }

            return bRet;
        }
        #endregion Common Interface
#endregion Interface
	}
}
