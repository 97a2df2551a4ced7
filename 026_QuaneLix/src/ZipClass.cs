/*
 * Creates and extracts zip archives through two libraries: System.IO.Compression for plain folder
 * and single-file archives, and Ionic.Zip where a password may be set. The class holds no state;
 * each method opens, uses and disposes its own archive within the call. Every catch block only
 * rethrows, so callers get the library's own exception with its stack trace unchanged.
 */
using Ionic.Zip;
using Ionic.Zlib;
using System;
using System.IO;
using System.IO.Compression;

namespace QuaneLix
{
    public class ZipClass
    {
        /// <summary>
        /// Comprimi cartella
        /// </summary>
        /// <param name="pathCartellaOrigine"></param>
        /// <param name="pathFileCompresso"></param>
        public void ComprimiCartella(string pathCartellaOrigine, string pathFileCompresso)
        {
            try
            {
                // Entries are stored relative to the source folder, without the folder itself as a
                // top-level entry.
                System.IO.Compression.ZipFile.CreateFromDirectory(pathCartellaOrigine, pathFileCompresso);
            }
            catch (Exception)
            {
                throw;
            }
        }

        /// <summary>
        /// Estrai cartella compressa
        /// </summary>
        /// <param name="pathFileCompresso"></param>
        /// <param name="pathCartellaDestinazione"></param>
        public void EstraiFileCompresso(string pathFileCompresso, string pathCartellaDestinazione)
        {
            try
            {
                // Unlike EstraiFile, this overload does not overwrite, so an existing file at any
                // extracted path makes it throw.
                System.IO.Compression.ZipFile.ExtractToDirectory(pathFileCompresso, pathCartellaDestinazione);
            }
            catch (Exception)
            {
                throw;
            }
        }

        /// <summary>
        /// Estrai cartella compressa
        /// </summary>
        /// <param name="pathFileCompresso"></param>
        /// <param name="pathCartellaDestinazione"></param>
        /// <param name="passwordProtezione"></param>
        public void EstraiFile(string pathFileCompresso, string pathCartellaDestinazione, string passwordProtezione = "")
        {
            try
            {
                using (Ionic.Zip.ZipFile zip = Ionic.Zip.ZipFile.Read(pathFileCompresso))
                {
                    // The empty default means no password is set, so entries are read as
                    // unprotected.
                    if (passwordProtezione != string.Empty) 
                        zip.Password = passwordProtezione;

                    // Files already in the destination are replaced without any prompt or error.
                    zip.ExtractAll(pathCartellaDestinazione, ExtractExistingFileAction.OverwriteSilently);
                }
            }
            catch (Exception)
            {
                throw;
            }
        }

        /// <summary>
        /// Comprimi un file
        /// </summary>
        /// <param name="pathFileOrigine"></param>
        /// <param name="pathFileCompresso"></param>
        public void ComprimiFile(string pathFileOrigine, string pathFileCompresso)
        {
            try
            {
                // Create mode writes a new archive and fails if the target file already exists.
                using (ZipArchive archive = System.IO.Compression.ZipFile.Open(pathFileCompresso, ZipArchiveMode.Create))
                {
                    // Only the file name is kept as the entry name, so the archive holds the file
                    // at its root.
                    archive.CreateEntryFromFile(pathFileOrigine, Path.GetFileName(pathFileOrigine), System.IO.Compression.CompressionLevel.Optimal);
                }
            }
            catch (Exception)
            {
                throw;
            }
        }

        /// <summary>
        /// Comprimi un file
        /// </summary>
        /// <param name="pathFileOrigine"></param>
        /// <param name="pathFileCompresso"></param>
        /// <param name="passwordProtezione"></param>
        public void ComprimiFile(string pathFileOrigine, string pathFileCompresso, string passwordProtezione = "")
        {
            try
            {
                // Only reached with three arguments: a two-argument call binds to the overload
                // above, since C# prefers the candidate that needs no default value.
                using (Ionic.Zip.ZipFile zip = new Ionic.Zip.ZipFile())
                {
                    zip.CompressionLevel = Ionic.Zlib.CompressionLevel.BestCompression;

                    if (passwordProtezione != string.Empty)
                        zip.Password = passwordProtezione;

                    // The empty directory argument places the file at the archive root, dropping
                    // its source folder path.
                    zip.AddFile(pathFileOrigine, "");
                    zip.Save(pathFileCompresso);
                }
            }
            catch (Exception)
            {
                throw;
            }
        }
    }
}
