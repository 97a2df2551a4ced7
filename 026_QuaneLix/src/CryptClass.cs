using System;
using System.IO;
using System.Security.Cryptography;
using System.Text;

namespace QuaneLix
{
    public class CryptClass
    {
        private byte[] aesKey = Encoding.UTF8.GetBytes(S_chiave); // 32 byte key
        private byte[] aesIv = Encoding.UTF8.GetBytes(S_iv); // 16 byte iv

        private static string S_chiave { get; } = "KEY_PLACEHOLDER_0123456789ABCDEF";
        private static string S_iv { get; } = "IV_PLACEHOLDER__";

        public static string S_chiaveVariabile
        {
            get { return DateTime.UtcNow.ToString("yyyy-MM-dd-HH:mm") + S_chiave[..15]; }
        }

        public static byte[] KeyVariabile
        { 
            get
            {
                byte[] key = new byte[32];
                int i = 0;
                foreach (char x in S_chiaveVariabile) 
                    key[i++] = (byte)x;

                return key;
            }
            set { }
        }

        // Metodi di crypt/decrypt che lavorano con stringa con caratteri standard UTF8
        public string EncryptUTF8(string textToEncrypt)
        {
            try
            {
                string rVal = string.Empty;

                using (var aesAlg = new AesManaged())
                {
                    aesAlg.Key = aesKey;
                    aesAlg.IV = aesIv;

                    // Creazione di un encryptor per eseguire la crittografia
                    var encryptor = aesAlg.CreateEncryptor(aesAlg.Key, aesAlg.IV);

                    // Creazione dello stream di memoria per scrivere i dati crittografati
                    using (var msEncrypt = new MemoryStream())
                    {
                        using (var csEncrypt = new CryptoStream(msEncrypt, encryptor, CryptoStreamMode.Write))
                        {
                            // Scrittura dei dati UTF-8 grezzi nel CryptoStream
                            var textBytes = Encoding.UTF8.GetBytes(textToEncrypt);
                            csEncrypt.Write(textBytes, 0, textBytes.Length);
                            
                            // Completa la crittografia
                            csEncrypt.FlushFinalBlock();
                            
                            // Converti i dati cifrati in Base64
                            rVal = Convert.ToBase64String(msEncrypt.ToArray());
                        }
                    }
                }
                return rVal;
            }
            catch (Exception ex)
            {
                throw new Exception(ex.Message, ex.InnerException);
            }

        }

        // Metodi di crypt/decrypt che lavorano con stringa con caratteri standard UTF8
        public string DecryptUTF8(string encryptedText)
        {
            try
            {
                // Converti i dati cifrati da Base64 in byte[]
                var cipherBytes = Convert.FromBase64String(encryptedText);
                
                using (var aesAlg = new AesManaged())
                {
                    aesAlg.Key = aesKey;
                    aesAlg.IV = aesIv;

                    // Creazione di un decryptor per eseguire la decrittografia
                    var decryptor = aesAlg.CreateDecryptor(aesAlg.Key, aesAlg.IV);

                    // Creazione dello stream di memoria con i dati crittografati
                    using (var msDecrypt = new MemoryStream(cipherBytes))
                    {
                        using (var csDecrypt = new CryptoStream(msDecrypt, decryptor, CryptoStreamMode.Read))
                        {
                            using (var srDecrypt = new StreamReader(csDecrypt))
                            {
                                // Lettura dei dati decrittografati in UTF-8
                                return srDecrypt.ReadToEnd();
                            }
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                throw new Exception(ex.Message, ex.InnerException);
            }
        }
    }
}
