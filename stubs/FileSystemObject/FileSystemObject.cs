// Stand-in for the Windows COM object Scripting.FileSystemObject (see README): drives and folder sizes from this file system.
using System;
using System.IO;
using System.Runtime.InteropServices;

namespace Scripting
{
    // Mono's CreateObject finds this class by its ProgId in the program's folder.
    [ProgId("Scripting.FileSystemObject")]
    public class FileSystemObject
    {
        public bool DriveExists(string driveSpec) => Array.IndexOf(Environment.GetLogicalDrives(), driveSpec) >= 0;
        public Drive GetDrive(string driveSpec) => new Drive(new DriveInfo(driveSpec));
        public bool FolderExists(string folderSpec) => Directory.Exists(folderSpec);
        public Folder GetFolder(string folderPath) => new Folder(new DirectoryInfo(folderPath));
    }

    public class Drive
    {
        readonly DriveInfo info;
        internal Drive(DriveInfo info) { this.info = info; }
        public double TotalSize => info.TotalSize;
        public double FreeSpace => info.AvailableFreeSpace;
        // The COM object's numbering: 0 unknown, 1 removable, 2 fixed, 3 network, 4 CD-ROM, 5 RAM disk.
        public int DriveType => info.DriveType <= System.IO.DriveType.NoRootDirectory ? 0 : (int)info.DriveType - 1;
    }

    public class Folder
    {
        readonly DirectoryInfo dir;
        internal Folder(DirectoryInfo dir) { this.dir = dir; }
        public double Size => SizeOf(dir);

        // Sums the files of the whole subtree; symbolic links are not followed.
        static double SizeOf(DirectoryInfo dir)
        {
            double size = 0;
            foreach (FileSystemInfo item in dir.GetFileSystemInfos())
                if ((item.Attributes & FileAttributes.ReparsePoint) == 0)
                    size += item is FileInfo file ? file.Length : SizeOf((DirectoryInfo)item);
            return size;
        }
    }
}
