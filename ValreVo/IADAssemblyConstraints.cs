/*
 * Lists the constraints of an assembly session, reached through its AssemblyConstraints property.
 * Items can be walked with the COM enumerator, through the default Item member with Count, or with
 * a DIEnum.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.Runtime.InteropServices;

namespace ValreVo
{
    [
    ComVisible(true),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("362D8986-814B-4654-9423-290236532604"),
    Description("IADAssemblyConstraints interface")
    ]
    public interface IADAssemblyConstraints
    {
        /// <summary>
        /// DispId -4 marks the standard COM new-enum member, which lets foreach walk the
        /// collection.
        /// </summary>
        [
        DispId(-4), 
        Description("Returns an enumerator for the collection")
        ]
        IEnumerator GetEnumerator();
    
        [
        DispId(1)
        ]
        int Count 
        { 
            [Description("Gets count of Constraints")]
            get; 
        }
    
        /// <summary>
        /// Given a name or index, returns the corresponding constraint
        /// </summary>
        [
        DispId(0),
        Description("Given a name or index, returns the corresponding constraint")
        ]
        IADAssemblyConstraint Item(object index);

        [
        DispId(2)
        ]
        DIEnum Enum 
        { 
            [Description("Returns an enumerator for the collection")]
            get; 
        }
    }
}
