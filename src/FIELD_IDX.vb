' Names the slots of a field table as integers. Members count up from 0 through 40. naviMode
' restarts the numbering at 50, so positions 41 to 49 have no name.
Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Windows.Forms.DataVisualization.Charting


Enum FIELD_IDX
    gps_lon
    gps_lat
    alt
    dist
    speed
    course
    azimuth
    los
    osd_volt
    pwr_volt
    pwr_amp
    pwr_mah
    pitch
    roll
    courseDif
    apState
    fixSat
    vario
    rssi
    airspeed
    temperature
    gforce
    gps_alt
    gps_speed
    gps_cmg
    wpnr
    mag_dir
    base_lon
    base_lat
    gs_volt
    gs_amp
    gs_mah
    gs_input
    gs_inMode
    gs_noiseA
    gs_noiseB
    path
    gps_date
    gps_time
    gps_hdop
    gps_vdop
    naviMode = 50
    InAil
    InEle
    InRud
    InThr
    OutAil
    OutEle
    OutRud
    OutThr
    lon_rr
    lat_rr
    cou_rr
    spd_rr
    lost_fr
    gps_err
    ''' <summary>
    ''' FIELD_COUNT is 65, one past gps_err at 64, which makes it usable as an array size that
    ''' covers the unnamed gap.
    ''' </summary>
    FIELD_COUNT
End Enum
