/*
 * Describes one column of a bill-of-materials table through read-only properties: object type,
 * display name, data and header alignment, data type, width, visibility and the owning table
 * session. No member lets a caller change the column.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    [
    ComVisible(true),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("28721880-03B0-46e0-B222-8C88CBB65D9C"),
    Description("IADBOMColumn interface")
    ]
    public interface IADBOMColumn
    {
        [
        DispId(1)
        ]
        ADObjectType Type
        {
            [Description("Gets the type of this object")]
            get;
        }

        [
        DispId(2)
        ]
        string Name
        {
            [Description("Gets the display name of this column")]
            get;
        }

        /// <summary>
        /// Data and header alignment are separate values of the same enum, so a column can align
        /// its cells differently from its header.
        /// </summary>
        [
        DispId(3)
        ]
        ADBOMTextAlignment DataAlignment
        {
            [Description("Gets the data alignment under this column")]
            get;
        }

        [
        DispId(4)
        ]
        ADBOMTextAlignment HeaderAlignment
        {
            [Description("Gets the header alignment of this column")]
            get;
        }

        [
        DispId(5)
        ]
        ADBOMDataType DataType
        {
            [Description("Gets the data type of the data stored in this column")]
            get;
        }

        [
        DispId(6)
        ]
        double Width
        {
            [Description("Gets the column width")]
            get;
        }

        /// <summary>
        /// Columns can be hidden, so a caller walking the columns should filter on this flag if
        /// only the shown ones matter.
        /// </summary>
        [
        DispId(7)
        ]
        bool IsVisible
        {
            [Description("Returns true if this column is visible")]
            get;
        }

        [
        DispId(8)
        ]
        IADBOMTableSession Session
        {
            [Description("Gets owning BOM Table session")]
            get;
        }             
    }
}
