// Stand-in for the Splash FaceId terminal library (face-recognition terminal reached at ip:port), with only
// the members that 003_Comunicacion's FaceId class uses (that class is never created by the program).
// It answers as a terminal that cannot be reached: no connection is made, every command gets no response
// and the error code NoConnection.
namespace Splash
{
    public enum FaceId_ErrorCode
    {
        Success = 0,
        NoConnection = 1
    }

    public class FaceId
    {
        private readonly string ip;
        private readonly int port;

        public FaceId(string ip, int port)
        {
            this.ip = ip;
            this.port = port;
        }

        public FaceId_ErrorCode Execute(string cmd, ref string response, int codePage)
        {
            response = "";
            return FaceId_ErrorCode.NoConnection;
        }
    }
}
