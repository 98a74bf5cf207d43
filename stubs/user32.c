/* Stand-in for user32.dll's display-mode calls, built as libuser32.so for Mono. It is a plain
   display device, not Windows: a small table of modes and the current one, so the Resolutions
   tab can list modes and change the resolution where there is no Windows display. */

/* DEVMODE as Form1.Resolutions.vb declares it, with ANSI strings of 32 characters. */
typedef struct {
    char dmDeviceName[32];
    short dmSpecVersion, dmDriverVersion, dmSize, dmDriverExtra;
    int dmFields;
    int dmPositionX, dmPositionY, dmDisplayOrientation, dmDisplayFixedOutput;
    short dmColor, dmDuplex, dmYResolution, dmTTOption, dmCollate;
    char dmFormName[32];
    short dmLogPixels;
    int dmBitsPerPel, dmPelsWidth, dmPelsHeight, dmDisplayFlags, dmDisplayFrequency;
    int dmICMMethod, dmICMIntent, dmMediaType, dmDitherType, dmReserved1, dmReserved2;
    int dmPanningWidth, dmPanningHeight;
} DEVMODE;

#define ENUM_CURRENT_SETTINGS (-1)
#define DISP_CHANGE_SUCCESSFUL 0
#define DISP_CHANGE_BADMODE (-2)

/* Width, height, bits per pixel, frequency. */
static const int modes[][4] = {
    {640, 480, 32, 60}, {800, 600, 32, 60}, {1024, 768, 16, 60}, {1024, 768, 32, 60}, {1280, 1024, 32, 75}
};
static const int mode_count = sizeof modes / sizeof modes[0];
static int current = 3;

/* The device name is ignored: this device is the primary and only display. */
int EnumDisplaySettings(const char *device_name, int mode_num, DEVMODE *dev_mode)
{
    (void)device_name;
    if (mode_num == ENUM_CURRENT_SETTINGS)
        mode_num = current;
    else if (mode_num < 0 || mode_num >= mode_count)
        return 0;
    dev_mode->dmPelsWidth = modes[mode_num][0];
    dev_mode->dmPelsHeight = modes[mode_num][1];
    dev_mode->dmBitsPerPel = modes[mode_num][2];
    dev_mode->dmDisplayFrequency = modes[mode_num][3];
    return 1;
}

int ChangeDisplaySettings(DEVMODE *dev_mode, int flags)
{
    (void)flags;
    for (int i = 0; i < mode_count; i++) {
        if (dev_mode->dmPelsWidth == modes[i][0] && dev_mode->dmPelsHeight == modes[i][1] &&
            dev_mode->dmBitsPerPel == modes[i][2] && dev_mode->dmDisplayFrequency == modes[i][3]) {
            current = i;
            return DISP_CHANGE_SUCCESSFUL;
        }
    }
    return DISP_CHANGE_BADMODE;
}
