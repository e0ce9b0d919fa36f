using System;

namespace Base
{
    [Serializable]
    public abstract class Base : MarshalByRefObject
    {
        public override object InitializeLifetimeService()
        {
            // A null lease keeps remoted instances alive until their domain unloads.
            return null;
        }

        public Base()
        {
        }

        // Session and sync. Every call but Login carries the session token; a dead token makes
        // a String reply "-LOGOUT-".
        public abstract string Login(string Username, string Password, string IP);
        public abstract void Logout(string Token);
        public abstract void KickUser(string Token, string SessionToken);
        public abstract string SyncData(string Token);
        public abstract string SyncPCList(string Token);
        public abstract string SyncGroupList(string Token);
        public abstract string SyncNetworkList(string Token);
        public abstract string SyncUsersList(string Token);
        public abstract string SyncLoggedUsers(string Token);
        public abstract string SyncMSI(string Token);
        public abstract string SyncUPD(string Token);
        public abstract string SyncSchedule(string Token);
        public abstract string GiveOptions(string Token);
        public abstract string SyncCHAT(string Token);

        // Lists and settings.
        public abstract void ClientAction(string Data, short Action, string Token);
        public abstract void IgnoreClient(string MAC, string Token);
        public abstract void UnIgnoreClient(string MAC, string Token);
        public abstract void GroupAction(string GroupName, short Action, string Token, string Extra);
        public abstract void NetworkAction(string Data, short Action, string Token, long Index);
        public abstract void CallProbeNetwork(string NetworkName, string Token);
        public abstract void saveOptions(string Key, string Value, string Token);
        public abstract string GetPolicy(string Group, string Token);
        public abstract void savePolicy(string Policy, string Token);
        public abstract void MSIAction(string Data, short Action, string Token, string OldName);
        public abstract void ScheduleAction(string Data, short Action, string Token, string OldName);
        public abstract void UserAction(string Data, short Action, string Token, long Index);
        public abstract string SearchSoftware(string Query, string Token);
        public abstract string GetReport(string Criteria, string Token);
        public abstract string GetPCInfo(string MAC, string Token);

        // Commands the server hands on to the client agent of a PC.
        public abstract void SendMsg(string MAC, string Token, string Session, string Text);
        public abstract void CallMSI(string MAC, string IP, string MSIName, string Token);
        public abstract void PCFun(string Token, string MAC, string Action);
        public abstract void WakeOnLan(string MAC, string Token);
        public abstract void RFTP(string Token, string MAC, string Password);
        public abstract string RDesk(string Token, string MAC, string Password);
        public abstract string ShowInfections(string MAC, string IP, string Token);
        public abstract void CallScan(string MAC, string IP, short Action, string Token);
        public abstract string ScanStatus(string MAC, string IP, string Token);
        public abstract void DoRemove(string Token, string MAC);
        public abstract void CustRemove(string Token, string MAC, string Items);
    }
}
