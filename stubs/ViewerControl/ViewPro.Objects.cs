// Part of the viewer control stand-in: adding, reading, changing and ordering the current page's
// objects, the selection, the copy buffer, undo, and the string helpers the Designer calls.
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;

namespace ViewerStandIn
{
    public partial class ViewPro
    {
        private object picture;

        /// <summary>The picture that AddObject gives to the next picture object (the host's late-bound StdPicture).</summary>
        public object Picture
        {
            set { picture = value; }
        }

        private Image TakePicture()
        {
            Image image = (Image)System.Windows.Forms.LateBound.Unwrap(picture);
            picture = null;
            return image;
        }

        /// <summary>A picture from its file, or null when there is none.</summary>
        internal static Image LoadPicture(string file)
        {
            return File.Exists(LocalPath(file)) ? Image.FromFile(LocalPath(file)) : null;
        }

        public short AddObject(string name, short type, int x, int y, int w, int h, string data, string fmt, string attrib, string attribAfter)
        {
            if (string.IsNullOrEmpty(name) || Find(name) != null)
            {
                return 0;
            }
            SaveUndo();
            PageObject o = new PageObject { Name = name, Type = type, X = x, Y = y, W = w, H = h, Data = data, Fmt = fmt, Attrib = attrib, AttribAfter = attribAfter };
            if (type == 7)
            {
                o.Picture = TakePicture() ?? LoadPicture(o.Data);
            }
            current.Add(o);
            return 1;
        }

        public short GetObjectInfo(string name)
        {
            PageObject o = Find(name);
            if (o == null)
            {
                return 0;
            }
            X = o.X;
            Y = o.Y;
            ObjectWidth = o.W;
            ObjectHeight = o.H;
            String = o.Data;
            TableFormat = o.Fmt;
            String2 = o.Attrib;
            String3 = o.AttribAfter;
            return o.Type;
        }

        /// <summary>Applies the fields to the object being edited (the selected one) and renames it.</summary>
        public short ModifyObject(string name, int x, int y, int w, int h, string data, string fmt, string attrib, string attribAfter, int modify, int replace)
        {
            PageObject o = Find(GetSelectedObject());
            PageObject other = Find(name);
            if (o == null || string.IsNullOrEmpty(name) || (other != null && other != o))
            {
                return 0;
            }
            SaveUndo();
            if (o.Type == 7 && o.Data != data)
            {
                o.Picture = LoadPicture(data);
            }
            selection[0] = o.Name = name;
            o.X = x;
            o.Y = y;
            o.W = w;
            o.H = h;
            o.Data = data;
            o.Fmt = fmt;
            o.Attrib = attrib;
            o.AttribAfter = attribAfter;
            return 1;
        }

        /// <summary>Removes the named object, or with "" the selection.</summary>
        public short RemoveObject(string name)
        {
            string[] names = string.IsNullOrEmpty(name) ? selection.ToArray() : new[] { name };
            if (!names.Any(n => Find(n) != null))
            {
                return 0;
            }
            SaveUndo();
            current.RemoveAll(o => names.Contains(o.Name, StringComparer.OrdinalIgnoreCase));
            selection.RemoveAll(n => Find(n) == null);
            return 1;
        }

        public string GetSelectedObject()
        {
            return selection.Count > 0 ? selection[0] : "";
        }

        public short GetSelectedObjectCount()
        {
            selectedArray = selection.ToArray();
            return (short)selectedArray.Length;
        }

        public string GetArrayItem(short index)
        {
            return index >= 1 && index <= selectedArray.Length ? selectedArray[index - 1] : "";
        }

        public short SelectAll()
        {
            selection.Clear();
            selection.AddRange(current.Select(o => o.Name));
            window.Invalidate();
            return (short)selection.Count;
        }

        /// <summary>Moves an object to position index in the drawing order: 1 the back, the count the front.</summary>
        public short SetObjectOrder(string name, short index)
        {
            PageObject o = Find(name);
            if (o == null)
            {
                return 0;
            }
            SaveUndo();
            current.Remove(o);
            current.Insert(Math.Max(0, Math.Min(index - 1, current.Count)), o);
            UpdateDoc();
            return 1;
        }

        public short ShiftSelectedObjects(int dx, int dy)
        {
            if (selection.Count == 0)
            {
                return 0;
            }
            SaveUndo();
            foreach (PageObject o in selection.Select(Find))
            {
                o.X += dx;
                o.Y += dy;
            }
            UpdateDoc();
            return 1;
        }

        public short Undo()
        {
            if (undo.Count == 0)
            {
                return 0;
            }
            current = undo.Pop();
            selection.RemoveAll(n => Find(n) == null);
            UpdateDoc();
            return 1;
        }

        // The copy buffer.
        public short RemoveAllMemObjects()
        {
            memObjects.Clear();
            return 1;
        }

        public short StoreMemObject(string objectName, string memName)
        {
            PageObject o = Find(objectName);
            if (o == null)
            {
                return 0;
            }
            memObjects.RemoveAll(m => m.Key == memName);
            memObjects.Add(new System.Collections.Generic.KeyValuePair<string, PageObject>(memName, o.Clone()));
            return 1;
        }

        public short GetMemObjectCount()
        {
            return (short)memObjects.Count;
        }

        public string GetMemObjectName(short index)
        {
            return index >= 1 && index <= memObjects.Count ? memObjects[index - 1].Key : "";
        }

        private PageObject MemObject(string memName)
        {
            return memObjects.Where(m => m.Key == memName).Select(m => m.Value).FirstOrDefault();
        }

        public short GetMemObjectInfo(string memName)
        {
            PageObject o = MemObject(memName);
            if (o == null)
            {
                return 0;
            }
            X = o.X;
            Y = o.Y;
            return o.Type;
        }

        public short LoadMemObject(string memName, string newName)
        {
            PageObject o = MemObject(memName);
            if (o == null || Find(newName) != null)
            {
                return 0;
            }
            SaveUndo();
            PageObject copy = o.Clone();
            copy.Name = newName;
            current.Add(copy);
            return 1;
        }

        // Objects kept in a file: ObjectPath is "file;objectName", GetObject returns that object's Data.
        public string ObjectPath { get; set; }

        public string GetObject()
        {
            int split = (ObjectPath ?? "").LastIndexOf(';');
            if (split < 0)
            {
                return "";
            }
            string name = ObjectPath.Substring(split + 1);
            PageObject o = ObjectScript.Read(LocalPath(ObjectPath.Substring(0, split))).FirstOrDefault(p => p.Name == name);
            return o == null ? "" : o.Data;
        }

        public int GetObjectPictureHandle(string name)
        {
            PageObject o = Find(name);
            return o == null || o.Picture == null ? 0 : o.Picture.GetHashCode();
        }

        /// <summary>Sets ObjectWidth and ObjectHeight from a metafile's frame, in twips.</summary>
        public int GetMetaFileInfo(string fileName)
        {
            using (Metafile meta = new Metafile(LocalPath(fileName)))
            {
                MetafileHeader header = meta.GetMetafileHeader();
                ObjectWidth = (int)Math.Round(header.Bounds.Width * Inch / header.DpiX);
                ObjectHeight = (int)Math.Round(header.Bounds.Height * Inch / header.DpiY);
            }
            return 1;
        }

        public short EnumerateFonts(int style)
        {
            string[] names = FontFamily.Families.Select(family => family.Name).Distinct().ToArray();
            foreach (string name in names)
            {
                Raise(s => s.NewFont(name));
            }
            return (short)names.Length;
        }

        /// <summary>The text between the first token1 and the next token2, or "".</summary>
        public string ParseStr(string str, string token1, string token2)
        {
            int start = str.IndexOf(token1, StringComparison.Ordinal);
            if (start < 0)
            {
                return "";
            }
            start += token1.Length;
            int end = str.IndexOf(token2, start, StringComparison.Ordinal);
            return end < 0 ? "" : str.Substring(start, end - start);
        }

        public string ReplaceStr(string input, string find, string replacement)
        {
            return input.Replace(find, replacement);
        }

        /// <summary>Drags from the pressed control onto the page window (PageWindow.StartDrop).</summary>
        public int StartDragAndDrop(int instance, string cursorName)
        {
            window.StartDrop();
            return 1;
        }
    }
}
