/*
 * Hidden dual COM interface with one picture getter, callable through both its vtable and
 * IDispatch; the nonextensible flag means no members are added at run time.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace PELBEDOR
{
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    [Guid("F8975B37-4D9E-438A-93A9-6E4237C1081C")]
    public interface _Pictures
    {
        /// <summary>
        /// Takes a register model and returns its picture as a COM interface pointer.
        /// </summary>
        [DispId(1610809344)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        stdole.StdPicture get_Picture([In] ECRPictureModels ECR);
    }
}
