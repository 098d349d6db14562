/*
 * Holds a SignalR hub connection together with its proxy.
 */
using Microsoft.AspNet.SignalR.Client;
using Util;

namespace GardaNex
{
    public class SignalRConfiguration
    {
        public HubConnection HubConnection { get; set; }
        public IHubProxy HubProxy { get; set; }
    }
}
