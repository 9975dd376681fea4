/*
 * Extends a design session with assembly control. It exposes the root and active occurrences, the
 * constraint collection and the exploded views, and runs interference checks, batch
 * transformations and bulk suppression of constraints. The occurrence the API can modify is the
 * active one, which callers switch by setting ActiveOccurrence.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    [
    ComVisible(true),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("C34BFCE9-E873-497c-95EF-38C441157296"),
    Description("IADAssemblySession interface")
    ]
    public interface IADAssemblySession : IADDesignSession
    {
        [
        DispId(2)
        ]
        IADOccurrence RootOccurrence
        {
            [Description("Returns the root occurrence of the assembly.")]
            get;
        }

        /// <summary>
        /// Setting this selects which occurrence later edits apply to, so set it before calling
        /// edit methods that target an occurrence.
        /// </summary>
        [
        DispId(3)
        ]
        IADOccurrence ActiveOccurrence
        {
            [Description("Sets/Returns the Active Occurrence, which is the Occurrence API can modify.")]
            get;
            set;
        }

        [
        DispId(4)
        ]
        IADAssemblyConstraints AssemblyConstraints
        {
            [Description("Returns Constraints in the Assembly Session")]
            get;
        }

        /// <summary>
        /// Both groups are optional by-ref VARIANTs, so a late-bound caller can leave either one
        /// out; when neither is given, the whole assembly is checked.
        /// </summary>
        [
        DispId(5),
        Description("Checks interference on the assembly between occurrences groups given, if both Occurrence Groups are empty, interference check is done for the entire assembly else is done with one group")
        ]
        IADInterferences CheckInterference(
            [In, Optional]
            ref Object occurrencesGroup1,
            [In, Optional]
            ref Object occurrencesGroup2);

        /// <summary>
        /// Call this only when the assembly has no constraints; AssemblyConstraints.Count gives a
        /// way to check that beforehand.
        /// </summary>
        [
        DispId(6),
        Description("Applies a set of transformations to a set of occurrences. Method should be used only in the assembly without any type of constraints. Setting runInOptimizedMode to True will avoid creating undo history and won't work in Team Design session.")
        ]
        void ApplyTransformations(
            [In]
            IObjectCollector pOccurrences,
            [In]
            IObjectCollector pTransformations,
            [In]
            Boolean runInOptimizedMode);
        
        [
        DispId(7)
        ]
        IADExplodedViews  ExplodedViews
        {
            [Description("Returns the collection of all exploded views in this assembly session")]
            get;
        }
            
        /// <summary>
        /// Both suppression methods take an IObjectCollector of constraints, so a batch of
        /// constraints changes in one call rather than one at a time through IADAssemblyConstraint.
        /// </summary>
        [
        DispId(8),
        Description("Suppresses the input set of constraints that are currently in unsuppressed state")
        ]
        void SuppressConstraints(
            [In]
            IObjectCollector  pConstraints);

        [
        DispId(9),
        Description("Unsuppresses the input set of constraints that are currently in suppressed state")
        ]
        void UnsuppressConstraints(
             [In]
             IObjectCollector  pConstraints);
        
        [
        DispId(10),
        Description("Returns True if assembly has atleast one constituent whose geometry depends on geometry from another constituent")
        ]
        bool HasInterDesignRelations();
    }
}
