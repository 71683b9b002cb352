/*
 * COM class that returns a picture for a register model; the runtime creates the native object
 * from the class GUID and forwards calls to it.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace PELBEDOR
{
    [ComImport]
    [Guid("321E5D37-1F72-4946-8B2B-8537FC54B146")]
    [ClassInterface(ClassInterfaceType.None)]
    public class PicturesClass : _Pictures, Pictures
    {
        /// <summary>
        /// The ECR argument is passed in only, and the returned interface pointer is wrapped as a
        /// StdPicture.
        /// </summary>
        [DispId(1610809344)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern stdole.StdPicture get_Picture([In] ECRPictureModels ECR);
    }
}
