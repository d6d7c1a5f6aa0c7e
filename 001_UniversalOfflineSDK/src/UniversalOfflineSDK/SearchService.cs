/*
 * Runs two device searches side by side over UDP and passes each answer to the caller through a
 * callback. Start creates a UdpDeviceDiscovery for the JSON-based search, whose OnDeviceFound
 * results are relayed unchanged through LinuxSearchResultsAction. It also creates a SearchSender,
 * whose text replies are split into DeviceClass objects and raised through
 * AndroidSearchResultsAction. Start has to run before LinuxSearch or AndroidSearch, which use the
 * listeners it creates, and Stop unhooks, closes and clears both. The text replies are parsed on
 * the SearchSender's listening thread, so AndroidSearchResultsAction is called from that thread
 * rather than from the caller's.
 */
using UdpDiscovery;
using BroadcastSearch;
using NetworkConfig;
using UniversalOfflineSDK.Model;
using System;
using Newtonsoft.Json;

namespace UniversalOfflineSDK
{
    public class SearchService
    {
        /// <summary>
        /// Linux搜索监听对象
        /// </summary>
        private UdpDeviceDiscovery LinuxSearchListen = null;
        /// <summary>
        /// Android搜索监听对象
        /// </summary>
        private SearchSender AndroidSearchListen = null;
        /// <summary>
        /// 本地IP
        /// </summary>
        private string LocalIP = null;
        /// <summary>
        /// 监听是否结束
        /// </summary>
        public bool IsRunning = false;
        /// <summary>
        /// Linux设备列表数据转发
        /// </summary>
        public System.Action<UniversalOfflineSDK.Model.DeviceSearchResponseClass> LinuxSearchResultsAction;
        /// <summary>
        /// Android设备列表数据转发
        /// </summary>
        public System.Action<UniversalOfflineSDK.Model.DeviceClass> AndroidSearchResultsAction;

        /// <summary>
        /// 构造函数
        /// </summary>
        /// <param name="localip"></param> 
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public SearchService(string localip)
        {
            this.LinuxSearchListen = null;
            this.AndroidSearchListen = null;
            this.LocalIP = null;
            // Set true by Start and false by Stop; nothing else changes it.
            this.IsRunning = false;
            this.LocalIP = localip;
        }

        /// <summary>
        /// Linux返回数据处理
        /// </summary>
        /// <param name="obj"></param>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        private void LinuxSearchResult(DeviceSearchResponseClass obj)
        {
            if (this.LinuxSearchResultsAction != null)
            {
                this.LinuxSearchResultsAction(obj);
            }
        }

        /// <summary>
        /// 开始搜索监听（UDP）
        /// </summary>
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public bool Start()
        {            
            try
            {
                // An exception from either constructor makes Start return false. SearchSender,
                // however, catches its own setup errors and only clears its IsReady, so a failed
                // broadcast socket does not make Start fail.
                this.LinuxSearchListen = new UdpDeviceDiscovery(this.LocalIP);
                this.LinuxSearchListen.OnDeviceFound += new System.Action<DeviceSearchResponseClass>(this.LinuxSearchResult);
                this.AndroidSearchListen = new SearchSender(this.LocalIP);
                this.AndroidSearchListen.ResponseReceived += new System.Action<string>(this.AndroidSearchResult);
                this.IsRunning = true;
                return true;
            }
            catch (Exception ex)
            {
                Console.WriteLine(ex.Message);
                return false;
            }
        }

        /// <summary>
        /// Android返回参数处理
        /// </summary>
        /// <param name="obj"></param>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        private void AndroidSearchResult(string obj)
        {
            try
            {
                // SearchSender broadcasts "info" to the same port its listener is bound to, so the
                // request itself can be received here, and that exact text is ignored.
                if (obj != "info")
                {
                    // Replies are dash-separated fields in the order IP, SN, Name, IsPwd and
                    // Version, with a sixth part appended to Version. For example,
                    // "a-b-c-true-1.0-x" gives IP "a", SN "b", Name "c", IsPwd true and Version
                    // "1.0x", because Split removes the dash between the last two parts. Fields
                    // beyond the sixth are ignored, and a field containing a dash shifts every
                    // later one.
                    string[] array = obj.Split(new char[]
                    {
                        '-'
                    });
                    DeviceClass item = new DeviceClass();
                    if (array.Length >= 1)
                    {
                        item.IP = array[0];
                    }
                    if (array.Length >= 2)
                    {
                        item.SN = array[1];
                    }
                    if (array.Length >= 3)
                    {
                        item.Name = array[2];
                    }

                    if (array.Length >= 4)
                    {
                        // Convert.ToBoolean accepts only "true" or "false" in any letter case. Any
                        // other text throws FormatException, which is caught below, so that device
                        // is not reported at all.
                        item.IsPwd = Convert.ToBoolean(array[3]);
                    }
                    if (array.Length >= 5)
                    {
                        item.Version = array[4];
                    }

                    if (array.Length >= 6)
                    {
                        item.Version += array[5];
                    }

                    if (this.AndroidSearchResultsAction != null)
                    {
                        this.AndroidSearchResultsAction(item);
                    }
                }
            }
            catch (Exception value)
            {
                Console.WriteLine("接受数据转换异常.", value);
            }
        }

        /// <summary> 
        /// 停止搜索监听（UDP）
        /// </summary>
        /// <returns></returns>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public bool Stop()
        {
            try
            {
                if (this.LinuxSearchListen != null)
                {
                    // Removing a newly created delegate works because delegate equality compares
                    // target and method, so this detaches the handler added in Start.
                    this.LinuxSearchListen.OnDeviceFound -= new System.Action<DeviceSearchResponseClass>(this.LinuxSearchResult);
                    this.LinuxSearchListen.Close();
                }
                this.LinuxSearchListen = null;
                // Shutdown reports failure by returning false rather than throwing, so the fields
                // are still cleared and IsRunning is set false even if closing fails there.
                this.AndroidSearchListen?.Shutdown();
                this.AndroidSearchListen = null;
                this.IsRunning = false;
                return true;
            }
            catch (Exception ex)
            {
                Console.WriteLine(ex.Message);
                return false;
            }
        }

        /// <summary>
        /// Linux搜索
        /// </summary>
        /// <param name="type"></param>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public void LinuxSearch(UniversalOfflineSDK.Model.EnumDevType type)
        {
            // The request names a single device type, the configured protocol version and this
            // host's local IP. It is serialized to JSON with Json.NET before being sent through
            // UdpDeviceDiscovery, and this overload casts the enum to its integer value.
            DeviceSearchRequestClass search = new DeviceSearchRequestClass
            {
                version = NetworkSettings.ProtocolVersion,
                devtype = new int[]
                {
                    (int)type
                },
                hostip = this.LocalIP,
                cmd = 101
            };
            string content = JsonConvert.SerializeObject(search);
            // Throws NullReferenceException if Start has not been called or Stop has cleared the
            // listener.
            this.LinuxSearchListen.SendMessage(content);
        }

        /// <summary>
        /// Linux搜索
        /// </summary>
        /// <param name="type"></param>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public void LinuxSearch(int type)
        {
            // Builds the same request as the enum overload, for type codes passed as plain
            // integers; the value is not checked against the enum.
            DeviceSearchRequestClass search = new DeviceSearchRequestClass
            {
                version = NetworkSettings.ProtocolVersion,
                devtype = new int[]
                {
                    type
                },
                hostip = this.LocalIP,
                cmd = 101
            };
            string content = JsonConvert.SerializeObject(search);
            this.LinuxSearchListen.SendMessage(content);
        }

        /// <summary>
        /// Android搜索
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
        public void AndroidSearch()
        {
            // Like LinuxSearch, this requires a prior Start; the replies arrive later, on another
            // thread, through AndroidSearchResult.
            this.AndroidSearchListen.SendInfoRequest();
        }
    }
}
