/*
 * Exposes the hardware-id lookup publicly, but forwards it only when the assembly calling
 * ReadInfoWithHID has a full name containing one of the listed names, compared ignoring case.
 * Otherwise it returns false with empty strings. The shared table instance is fetched once, during
 * static field initialization.
 */
using System;
using System.Reflection;

namespace Velbelor.Licensing.Resource
{
    public class ResourceAccesor
    {
        //one position essentially
        private static string[] CN_ALLOWED_ASSEMBLIES = {@"Velbelor.Licensing.Common"};
        private static InternalResources mResource = InternalResources.Instance;

        public ResourceAccesor()
        {

        }

        /// <summary>
        /// The match is by substring, so any full name containing a listed entry passes; a null
        /// assembly yields false.
        /// </summary>
        private bool IsCorrectAssembly(Assembly oAssm)
        {
            bool bRet = false;

            if(oAssm != null)
            {
                //Check caller
                string sFullName = oAssm.FullName;
                for(int i = 0; i < CN_ALLOWED_ASSEMBLIES.Length; i++)
                {
                    if(sFullName.IndexOf(CN_ALLOWED_ASSEMBLIES[i], StringComparison.CurrentCultureIgnoreCase) > -1)
                    {
                        bRet = true;
                        break;
                    }
                }
            }
            return bRet;
        }

        public bool ReadInfoWithHID(uint uiHID, out string sInfo1, out string sInfo2, out string sInfo3, out string sInfo4)
        {
            // GetCallingAssembly names the assembly of the method that called this one, and the
            // check runs before any lookup is made.
            bool bRet = IsCorrectAssembly(Assembly.GetCallingAssembly());
            if(bRet == true)
            {
                bRet = mResource.ReadInfoWithHID(uiHID, out sInfo1, out sInfo2, out sInfo3, out sInfo4);
            }
            else
            {
                sInfo1 = string.Empty;
                sInfo2 = string.Empty;
                sInfo3 = string.Empty;
                sInfo4 = string.Empty;
            }
            return bRet;
        }
    }
}
