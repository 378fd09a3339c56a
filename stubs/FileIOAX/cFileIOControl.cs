// Stand-in for the file input/output ActiveX control, which is not in this repository and which no
// COM here could create: the members of FileIOAX._cFileIO, doing the file work with System.IO and
// raising the control's events on every __cFileIO sink advised on it.
using System;
using System.Collections.Generic;
using System.IO;
using System.Windows.Forms;
using FileIOAX;

namespace FileIOAXStubs
{
    /// <summary>
    /// Carries out the members of _cFileIO with System.IO and reports back to every __cFileIO sink
    /// passed to Advise. File errors of the kinds IsFileError accepts are caught and sent through
    /// Fail, which raises Error on each sink and returns error number 53 for a missing file or 75
    /// otherwise. FilesAdd queues paths, and JoinFiles reads and then clears that queue. JoinFiles
    /// and CopyFile both write through Transfer, which fills the destination using CopyChunks and
    /// then raises Done or Aborted. CopyChunks lets pending window messages run after each chunk,
    /// so a call to Abort during a transfer sets a flag that the loop checks.
    /// </summary>
    public class cFileIOControl : _cFileIO
    {
        private const int ErrFileNotFound = 53;
        private const int ErrFileExists = 58;
        private const int ErrFileAccess = 75;

        private readonly List<__cFileIO> sinks = new List<__cFileIO>();
        private readonly List<string> files = new List<string>();
        private string destinationFile;
        private int bufferSize = 4096;
        private bool running;
        private bool abortRequested;

        /// <summary>
        /// Connects a sink to the control's events, as its connection point does on Windows.
        /// </summary>
        public void Advise(__cFileIO sink)
        {
            sinks.Add(sink);
        }

        public object FilesCounter
        {
            get { return files.Count; }
        }

        public int BufferSize
        {
            set { bufferSize = value; }
        }

        public string DestinationFile
        {
            set { destinationFile = value; }
        }

        /// <summary>
        /// No key is valid here, so the control always works as the trial, which limits nothing.
        /// </summary>
        public int Init(string sKey)
        {
            return 0;
        }

        public void Abort()
        {
            if (running)
            {
                abortRequested = true;
            }
        }

        public int FileSize(string sFile)
        {
            try
            {
                return (int)new FileInfo(sFile).Length;
            }
            catch (Exception ex) when (IsFileError(ex))
            {
                Fail(ex);
                return -1;
            }
        }

        public int FileDelete(string sFile)
        {
            try
            {
                if (!File.Exists(sFile))
                {
                    throw new FileNotFoundException("Could not find file \"" + sFile + "\".", sFile);
                }
                File.Delete(sFile);
                return 0;
            }
            catch (Exception ex) when (IsFileError(ex))
            {
                return Fail(ex);
            }
        }

        public int FileTextAdd(string sText, string sFile)
        {
            try
            {
                File.AppendAllText(sFile, sText + Environment.NewLine);
                return 0;
            }
            catch (Exception ex) when (IsFileError(ex))
            {
                return Fail(ex);
            }
        }

        public string FileTextRead(string sFile)
        {
            try
            {
                return File.ReadAllText(sFile);
            }
            catch (Exception ex) when (IsFileError(ex))
            {
                Fail(ex);
                return "";
            }
        }

        public string FileNameGetPath(string sFileName)
        {
            return sFileName.Substring(0, LastSeparator(sFileName) + 1);
        }

        public object FileNameGetName(string sPath)
        {
            return sPath.Substring(LastSeparator(sPath) + 1);
        }

        public string FileNameGetExtention(string sFileName)
        {
            string name = (string)FileNameGetName(sFileName);
            int dot = name.LastIndexOf('.');
            return dot < 0 ? "" : name.Substring(dot + 1);
        }

        public int FilesAdd(string sFileName)
        {
            files.Add(sFileName);
            return files.Count;
        }

        public int JoinFiles(bool bOverWrite)
        {
            string[] queued = files.ToArray();
            try
            {
                if (string.IsNullOrEmpty(destinationFile))
                {
                    return Fail(ErrFileAccess, "No destination file to join into.");
                }
                long total = 0;
                long written = 0;
                foreach (string file in queued)
                {
                    total += new FileInfo(file).Length;
                }
                return Transfer(destinationFile, bOverWrite, destination =>
                {
                    for (int index = 0; index < queued.Length; index++)
                    {
                        using (FileStream source = File.OpenRead(queued[index]))
                        {
                            bool finished = CopyChunks(source, destination, source.Length, read =>
                            {
                                written += read;
                                foreach (__cFileIO sink in sinks)
                                {
                                    int lFile = index + 1;
                                    sink.ProgressFileJoin(queued[index], ref lFile, (int)(written * 100 / total), (int)written);
                                }
                            });
                            if (!finished)
                            {
                                return false;
                            }
                        }
                    }
                    return true;
                });
            }
            catch (Exception ex) when (IsFileError(ex))
            {
                return Fail(ex);
            }
            finally
            {
                files.Clear();
            }
        }

        public int CopyFile(string sSource, string sDestination, int lFrom, int lLength, bool bOverWrite)
        {
            try
            {
                using (FileStream source = File.OpenRead(sSource))
                {
                    source.Position = Math.Min(Math.Max(lFrom, 0), source.Length);
                    long available = source.Length - source.Position;
                    long count = lLength < 0 ? available : Math.Min(lLength, available);
                    long copied = 0;
                    return Transfer(sDestination, bOverWrite, destination => CopyChunks(source, destination, count, read =>
                    {
                        copied += read;
                        foreach (__cFileIO sink in sinks)
                        {
                            sink.ProgressFileCopy(sSource, (int)(copied * 100 / count), (int)source.Position);
                        }
                    }));
                }
            }
            catch (Exception ex) when (IsFileError(ex))
            {
                return Fail(ex);
            }
        }

        /// <summary>
        /// Creates sDestination and fills it through work, which returns false when Abort stopped
        /// it, then raises Done or Aborted. An existing destination without bOverWrite is an error
        /// and stays untouched.
        /// </summary>
        private int Transfer(string sDestination, bool bOverWrite, Func<Stream, bool> work)
        {
            if (!bOverWrite && File.Exists(sDestination))
            {
                return Fail(ErrFileExists, "File already exists: \"" + sDestination + "\".");
            }
            bool finished;
            running = true;
            abortRequested = false;
            try
            {
                using (FileStream destination = File.Create(sDestination))
                {
                    finished = work(destination);
                }
            }
            finally
            {
                running = false;
            }
            foreach (__cFileIO sink in sinks)
            {
                if (finished)
                {
                    sink.Done();
                }
                else
                {
                    sink.Aborted();
                }
            }
            return 0;
        }

        /// <summary>
        /// Copies count bytes in chunks of BufferSize, calling progress with each chunk's length and
        /// letting the window handle its messages, so that Abort can be clicked. Returns false when
        /// Abort stopped it.
        /// </summary>
        private bool CopyChunks(Stream source, Stream destination, long count, Action<int> progress)
        {
            byte[] buffer = new byte[bufferSize];
            while (count > 0)
            {
                int read = source.Read(buffer, 0, (int)Math.Min(buffer.Length, count));
                destination.Write(buffer, 0, read);
                count -= read;
                progress(read);
                Application.DoEvents();
                if (abortRequested)
                {
                    return false;
                }
            }
            return true;
        }

        private static int LastSeparator(string sFileName)
        {
            return sFileName.LastIndexOfAny(new char[] { '\\', '/' });
        }

        private static bool IsFileError(Exception ex)
        {
            return ex is IOException || ex is UnauthorizedAccessException || ex is ArgumentException || ex is NotSupportedException;
        }

        private int Fail(Exception ex)
        {
            return Fail(ex is FileNotFoundException ? ErrFileNotFound : ErrFileAccess, ex.Message);
        }

        /// <summary>
        /// Raises Error on every sink and returns lErrNum, as a failing member does.
        /// </summary>
        private int Fail(int lErrNum, string sErrDescription)
        {
            foreach (__cFileIO sink in sinks)
            {
                sink.Error(lErrNum, sErrDescription);
            }
            return lErrNum;
        }
    }
}
