// Stand-in for DirectShowLib: the one type that the webcam form names. There is no capture device here.
namespace DirectShowLib
{
	public interface IBaseFilter { }
}
