/*
 * Checks the HID lookup in two ways: through InternalResources.Instance directly, which skips the
 * caller check, and through ResourceAccesor, which refuses this test assembly and answers with
 * four empty strings.
 */
using System;
using System.Data;
using System.Reflection;
using Xunit;

namespace Velbelor.Licensing.Resource.Tests
{
    public class ResourceTests
    {
        /// <summary>
        /// Collects the four out codes in order, so that one Assert.Equal can compare them.
        /// </summary>
        private static string[] Lookup(uint hid, out bool found)
        {
            string s1, s2, s3, s4;
            found = InternalResources.Instance.ReadInfoWithHID(hid, out s1, out s2, out s3, out s4);
            return new[] { s1, s2, s3, s4 };
        }

        [Fact]
        public void LookupBehindTheCallerCheck()
        {
            bool found;
            Assert.Equal(new[] { "56413", "21151", "1934", "17761" }, Lookup(0x198636A1, out found));
            Assert.True(found);
            Assert.Equal(new[] { "20363", "63885", "908", "19306" }, Lookup(0x1D86368A, out found));
            Assert.True(found);
            // HID 0 is a found entry whose codes are all zero, unlike an unknown HID, which yields
            // false and empty strings.
            Assert.Equal(new[] { "0", "0", "0", "0" }, Lookup(0, out found));
            Assert.True(found);
            Assert.Equal(new[] { "", "", "", "" }, Lookup(0x12345678, out found));
            Assert.False(found);
        }

        [Fact]
        public void RepeatedHidGivesItsLastRow()
        {
            // Reflection reaches the private DataTable of the shared singleton, so the rows added
            // here stay for any later lookups in the process.
            DataTable table = (DataTable)typeof(InternalResources)
                .GetField("mInvalidHardwareSet", BindingFlags.NonPublic | BindingFlags.Instance)
                .GetValue(InternalResources.Instance);
            table.Rows.Add(0xABCDEF01u, 1, 2, 3, 4);
            table.Rows.Add(0xABCDEF01u, 5, 6, 7, 8);
            bool found;
            // With two rows for one HID, the lookup returns the later row's values.
            Assert.Equal(new[] { "5", "6", "7", "8" }, Lookup(0xABCDEF01u, out found));
            Assert.True(found);
        }

        [Fact]
        public void AccesorRefusesACallerThatIsNotTheLicensingAssembly()
        {
            string s1, s2, s3, s4;
            Assert.False(new ResourceAccesor().ReadInfoWithHID(0x198636A1, out s1, out s2, out s3, out s4));
            Assert.Equal(new[] { "", "", "", "" }, new[] { s1, s2, s3, s4 });
        }
    }
}
