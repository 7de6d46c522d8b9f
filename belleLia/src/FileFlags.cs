/*
 * Option bits. Each value is a distinct power of two, so options combine by bitwise OR. For
 * example, cdlOFNHideReadOnly | cdlOFNFileMustExist gives 4 + 4096 = 4100.
 */
using System;
using System.Runtime.InteropServices;

namespace belleLia
{

    [Guid("95441682-C987-4E53-B204-A1091736B890")]
    public enum FileFlags
    {
        cdlOFNAllowMultiselect = 512,
        cdlOFNCreatePrompt = 8192,
        cdlOFNExtensionDifferent = 1024,
        cdlOFNFileMustExist = 4096,
        cdlOFNHideReadOnly = 4,
        cdlOFNNoChangeDir = 8,
        cdlOFNNoReadOnlyReturn = 32768,
        cdlOFNNoValidate = 256,
        cdlOFNOverwritePrompt = 2,
        cdlOFNPathMustExist = 2048,
        cdlOFNReadOnly = 1,
        cdlOFNShareAware = 16384,
        cdlOFNHelpButton = 16
    }
}
