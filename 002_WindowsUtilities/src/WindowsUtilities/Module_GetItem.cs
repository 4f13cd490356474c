/*
 * Fills a ListView with launchable entries and starts the first selected entry on double-click.
 * GetSystemItemByClassID turns a shell class ID into an explorer.exe entry with a "shell:::"
 * argument, taking its name, tip and icon from the class ID, then hands it to GetItem. GetItem
 * stores name, path, argument, cmd flag, icon path and icon index as six subitems in that order.
 * ListViewDoubleClick reads them back by position to call ProcessStart.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using W8MPCL;

namespace WindowsUtilities
{
    [StandardModule]
    internal sealed class Module_GetItem
    {
        public static string SystemDirectory = Environment.SystemDirectory;
        /// <summary>
        /// The Windows folder, e.g. C:\Windows (the parent of the System folder).
        /// </summary>
        public static string WindowsDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Windows);
        public static string ProgramFile = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles).ToString();
        public static void GetSystemItemByClassID(string ClassID, ListView ListViewName, ImageList ImageListName)
        {
            // The entry is only added if explorer.exe exists in the Windows folder, since GetItem
            // checks that path.
            Module_GetItem.GetItem(Module_GetItem.WindowsDirectory + "\\explorer.exe", GetClassInfoFromClassID.GetClassName(ClassID), ListViewName, ImageListName, "shell:::" + ClassID, GetClassInfoFromClassID.GetClassInfoTip(ClassID), false, GetClassInfoFromClassID.GetClassIconPath(ClassID), GetClassInfoFromClassID.GetClassIconIndex(ClassID));
        }
        public static void GetItem(string Path, string Name, ListView listViewName, ImageList ILName, string Arg = "", string Explain = "", bool cmd = false, string IconPath = "", string IconIndex = "0")
        {
            try
            {
                // Paths that do not exist add nothing and raise no error.
                if (File.Exists(Path))
                {
                    string[] array = new string[6];
                    array[0] = Name;
                    array[1] = Path;
                    array[2] = Arg;
                    // The flag is stored as text ("True" or "False") and parsed back with
                    // ToBoolean on double-click.
                    array[3] = Conversions.ToString(cmd);
                    array[4] = IconPath;
                    array[5] = IconIndex;
                    ListViewItem item = new ListViewItem(array);
                    item.ToolTipText = Explain;
                    Icon icon = null;
                    try
                    {
                        // An empty IconPath uses the file's own default icon. Otherwise IconIndex
                        // must parse as an integer; if it does not, the exception is swallowed and
                        // the item is added without an image.
                        if (Operators.CompareString(IconPath, "", false) == 0)
                        {
                            icon = MyClsIcon.GetDefaultIcon(Path, MyClsIcon.IconSize.Small, "");
                        }
                        else
                        {
                            icon = MyClsIcon.ExtractIcons(IconPath, Conversions.ToInteger(IconIndex), true);
                        }
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                    }
                    if (icon != null)
                    {
                        checked
                        {
                            ILName.Images.Add(icon);
                            // Count minus one is the image just added. For example, with three
                            // images already present, the new one gets index 3.
                            item.ImageIndex = ILName.Images.Count - 1;
                        }
                    }
                    listViewName.Items.Add(item);
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
            // Runs after every call, whether or not an item was added, so the form handles pending
            // messages between items.
            Application.DoEvents();
        }
        public static void ProcessStart(string FileName, string Arg = "")
        {
            try
            {
                Process.Start(FileName, Arg);
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                // A failed start is reported to the user, not rethrown.
                MessageBox.Show(ex.Message);
                ProjectData.ClearProjectError();
            }
        }
        public static void ListViewDoubleClick(ListView ListViewName)
        {
            // This expects at least one selected item and uses only the first one.
            if (!Conversions.ToBoolean(ListViewName.SelectedItems[0].SubItems[3].Text))
            {
                Module_GetItem.ProcessStart(ListViewName.SelectedItems[0].SubItems[1].Text, ListViewName.SelectedItems[0].SubItems[2].Text);
                return;
            }
            // When the cmd flag is true, the stored path is ignored and only the argument is
            // passed to cmd.exe.
            Module_GetItem.ProcessStart("cmd.exe", ListViewName.SelectedItems[0].SubItems[2].Text);
        }
    }
}
