/*
 * Wraps the device client's biometric record and file calls. Each method first calls
 * CheckConnection and then makes the client call, passing the connection's Lock. Any exception is
 * handed to HandleException. When HandleException returns, methods with a result return null.
 * Integer indices select image slots: 0 left eye, 1 right eye, 2 iris off face, 3 far off, 4 far
 * on, 5 near off and 6 near on. Indices 7 to 12 select logo, screen saver and text files on the
 * device.
 */
using AlraTo.UMXClient.Packets;
using System;

namespace AlraTo.UMXClient.Operations
{
    internal class BiometricOperations : OperationsBase
    {
        #region Constructors

        public BiometricOperations(UMXLockingConnection emaLockingConnection)
        {
            _emaLockingConnection = emaLockingConnection;
        }

        #endregion Constructors

        #region BiometricData

        public CommonCollectionResponse<BiometricData> GetBiometricDataVer1()
        {
            CommonCollectionResponse<BiometricData> biometricDatas = null;
            CheckConnection();
            try
            {
                biometricDatas = _emaLockingConnection.Client.GetBiometricDataVer1(_emaLockingConnection.Lock);
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
            return biometricDatas;
        }

        public CommonCollectionResponse<BiometricData> GetBiometricData()
        {
            CommonCollectionResponse<BiometricData> biometricDatas = null;
            CheckConnection();
            try
            {
                biometricDatas = _emaLockingConnection.Client.GetBiometricData(_emaLockingConnection.Lock);
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
            return biometricDatas;
        }

        public void DeleteBiometricData(String encounterId)
        {
            CheckConnection();
            try
            {
                _emaLockingConnection.Client.DeleteBiometricData(_emaLockingConnection.Lock, encounterId);
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// The list is fetched, then each record is deleted by encounter id through
        /// DeleteBiometricData. Each delete does its own CheckConnection and has its own catch. A
        /// failed delete is therefore handled inside that call, and the loop continues with the
        /// next record. The outer catch only sees failures from fetching the list.
        /// </summary>
        public void ClearBiometricData()
        {
            CommonCollectionResponse<BiometricData> biometricDatas = null;
            CheckConnection();
            try
            {
                biometricDatas = _emaLockingConnection.Client.GetBiometricData(_emaLockingConnection.Lock);
                if (biometricDatas != null && biometricDatas.Items != null && biometricDatas.Items.Length > 0)
                {
                    foreach (BiometricData biometricData in biometricDatas.Items)
                    {
                        // The guard above lets a null response, null Items or an empty array skip
                        // deletion entirely.
                        DeleteBiometricData(biometricData.EncounterId);
                    }
                }
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// Sends an 8-bit BMP as Base64, with its width and height, to a fixed device path.
        /// </summary>
        public void SaveBMP8ImageToDevice(int index, byte[] image, int w, int h)
        {
            CheckConnection();
            try
            {
                ImageToSaveData imageToSaveData = new ImageToSaveData();
                // Only indices 0, 1, 4 and 6 are stored as 8-bit images. Indices 2, 3 and 5 return
                // without sending anything. Values outside 0 to 6 match no case, and the request
                // is still sent without a FileName assigned.
                switch (index)
                {
                    case 0:
                        imageToSaveData.FileName = "/usr/local/share/ALRATO/Images/lefteye.bmp"; break;
                    case 1:
                        imageToSaveData.FileName = "/usr/local/share/ALRATO/Images/righteye.bmp"; break;
                    case 2:
                        return;
                    case 3:
                        return;
                    case 4:
                        imageToSaveData.FileName = "/usr/local/share/ALRATO/Images/faron.bmp"; break;
                    case 5:
                        return;
                    case 6:
                        imageToSaveData.FileName = "/usr/local/share/ALRATO/Images/nearon.bmp"; break;
                }

                imageToSaveData.Image = Convert.ToBase64String(image);
                imageToSaveData.Width = w;
                imageToSaveData.Height = h;

                _emaLockingConnection.Client.SaveBMP8ImageToDevice(_emaLockingConnection.Lock, imageToSaveData);
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// This is the 24-bit counterpart of SaveBMP8ImageToDevice.
        /// </summary>
        public void SaveBMP24ImageToDevice(int index, byte[] image, int w, int h)
        {
            CheckConnection();
            ImageToSaveData imageToSaveData = new ImageToSaveData();
            try
            {
                // Only indices 3 and 5 (far off and near off) are sent. The other indices from 0
                // to 6 return at once. A null image makes ToBase64String throw, and that exception
                // goes to HandleException.
                switch (index)
                {
                    case 0:
                        return;
                    case 1:
                        return;
                    case 2:
                        return;
                    case 3:
                        imageToSaveData.FileName = "/usr/local/share/ALRATO/Images/faroff.bmp"; break;
                    case 4:
                        return;
                    case 5:
                        imageToSaveData.FileName = "/usr/local/share/ALRATO/Images/nearoff.bmp"; break;
                    case 6:
                        return;
                }

                imageToSaveData.Image = Convert.ToBase64String(image);
                imageToSaveData.Width = w;
                imageToSaveData.Height = h;

                _emaLockingConnection.Client.SaveBMP24ImageToDevice(_emaLockingConnection.Lock, imageToSaveData);
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// Indices 0 to 6 need a non-empty uuid and otherwise give an empty string. A null uuid
        /// passes the check and concatenates as empty, giving for example
        /// ".../Images/_lefteye.bmp". Unknown indices give an empty string.
        /// </summary>
        public String createFilename(int index, string uuid)
        {
            String userDefineFilename = "";

            switch (index)
            {
                case 0:
                    if (uuid != "")
                    {
                        // For example, uuid "abc" with index 0 gives
                        // "/usr/local/share/ALRATO/Images/abc_lefteye.bmp".
                        userDefineFilename = "/usr/local/share/ALRATO/Images/" + uuid + "_lefteye.bmp";
                    }
                    break;   //EN_IMAGE_LEFT_EYE
                case 1:
                    if (uuid != "")
                    {
                        userDefineFilename = "/usr/local/share/ALRATO/Images/" + uuid + "_righteye.bmp";
                    }
                    break;  //EN_IMAGE_RIGHT_EYE
                case 2:
                    if (uuid != "")
                    {
                        userDefineFilename = "/usr/local/share/ALRATO/Images/" + uuid + "_irisoff.bmp";
                    }
                    break; //EN_IMAGE_IRIS_FACE_OFF
                case 3:
                    if (uuid != "")
                    {
                        userDefineFilename = "/usr/local/share/ALRATO/Images/" + uuid + "_faroff.bmp";
                    }
                    break;
                case 4:
                    if (uuid != "")
                    {
                        userDefineFilename = "/usr/local/share/ALRATO/Images/" + uuid + "_faron.bmp";
                    }
                    break;
                case 5:
                    if (uuid != "")
                    {
                        userDefineFilename = "/usr/local/share/ALRATO/Images/" + uuid + "_nearoff.bmp";
                    }
                    break;
                case 6:
                    if (uuid != "")
                    {
                        userDefineFilename = "/usr/local/share/ALRATO/Images/" + uuid + "_nearon.bmp";
                    }
                    break;
                // Indices 7 to 12 ignore uuid and always map to the same device file.
                case 7:
                    userDefineFilename = "/usr/local/share/ALRATO/gui/logo/pc_enroll_logo.png";
                    break;
                case 8:
                    userDefineFilename = "/usr/local/share/ALRATO/gui/logo/screenSaver_854x420.png";
                    break;
                case 9:
                    userDefineFilename = "/usr/local/share/ALRATO/job_code_list.txt";
                    break;
                case 10:
                    userDefineFilename = "/usr/local/share/ALRATO/time_schedule.txt";
                    break;
                case 11:
                    userDefineFilename = "/usr/local/share/ALRATO/holiday.txt";
                    break;
                case 12:
                    userDefineFilename = "/usr/local/share/ALRATO/shift_schedule.txt";
                    break;
            }

            return userDefineFilename;
        }

        public void SaveFileToDevice(int index, byte[] file, string uuid)
        {
            CheckConnection();
            try
            {
                String userDefineFilename = createFilename(index, uuid);
                // An empty name means an unknown index or a missing uuid, and then nothing is
                // sent.
                if (userDefineFilename != "")
                {
                    FileData _filedata = new FileData();

                    _filedata.file = Convert.ToBase64String(file);
                    _filedata.size = file.Length;

                    _emaLockingConnection.Client.SaveFileToDevice(_emaLockingConnection.Lock, userDefineFilename, _filedata);
                }
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }
        }

        /// <summary>
        /// Returns the decoded bytes only when the reply exists, its file text is non-empty, its
        /// size is positive, and the decoded length equals size. Otherwise it returns null.
        /// </summary>
        public byte[] LoadFileFromDevice(int index, string uuid)
        {
            CheckConnection();
            try
            {
                String userDefineFilename = createFilename(index, uuid);
                if (userDefineFilename != "")
                {
                    FileData _filedata = _emaLockingConnection.Client.LoadFileFromDevice(_emaLockingConnection.Lock, userDefineFilename);

                    if (_filedata != null)
                    {
                        if (_filedata.file != "" && _filedata.size > 0)
                        {
                            byte[] byteFile = Convert.FromBase64String(_filedata.file);
                            // For example, size 3 with text "AQID" decodes to 3 bytes and is
                            // returned; a size of 4 would give null. Invalid Base64 throws
                            // FormatException, which is handled below.
                            if (_filedata.size == byteFile.Length)
                            {
                                return byteFile;
                            }
                        }
                    }
                }
            }
            catch (Exception e)
            {
                _emaLockingConnection.HandleException(e);
            }

            return null;
        }

        #endregion BiometricData
    }
}
