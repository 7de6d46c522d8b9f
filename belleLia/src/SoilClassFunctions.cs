/*
 * Codes 1 through 24 for soil classification functions. Every member is assigned its number
 * explicitly, so reordering the members leaves the values seen by COM clients unchanged.
 */
using System;
using System.Runtime.InteropServices;

namespace belleLia{
    [Guid("D7624E8C-B857-468A-A9AC-123F76701B68")]
    public enum SoilClassFunctions {
        gr_SC_AASHTOGroupIndex = 1,
        gr_SC_AASHTOGroupIndex95 = 2,
        gr_SC_AASHTOSymbol = 3,
        gr_SC_ACE_FrostClass = 4,
        gr_SC_ASTMDesc = 5,
        gr_SC_ASTMFullDesc = 6,
        gr_SC_ASTMName = 7,
        gr_SC_ASTMSymbol = 8,
        gr_SC_BSIDesc = 9,
        gr_SC_BSIFullDesc = 10,
        gr_SC_BSIName = 11,
        gr_SC_BSISymbol = 12,
        gr_SC_ILDOH_Textural_Class = 13,
        gr_SC_MNDOT_Textural_Class = 14,
        gr_SC_OHDOT_Group_Index = 15,
        gr_SC_OHDOTSymbol = 16,
        gr_SC_USDA_Textural_Class = 17,
        gr_SC_ISDesc = 18,
        gr_SC_ISFullDesc = 19,
        gr_SC_ISName = 20,
        gr_SC_ISSymbol = 21,
        /// <summary>
        /// The ASTM, BSI and IS plasticity symbol variants take 22 to 24, after all the base
        /// entries rather than beside their own systems.
        /// </summary>
        gr_SC_ASTMSymbolPlasticity = 22,
        gr_SC_BSISymbolPlasticity = 23,
        gr_SC_ISSymbolPlasticity = 24
    }
}
