adb devices
