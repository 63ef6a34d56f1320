/* r_rl78_can_drv.h : CAN driver definitions.
 * Packs the configuration values of the generated header into register values.
 * A plain stand-in written for this project in place of the device maker's driver, so that the
 * generated files compile. Check it against the maker's driver before use on a device. */
#ifndef R_RL78_CAN_DRV_H
#define R_RL78_CAN_DRV_H

#include <stdint.h>
#include "r_rl78_can_sfr.h"

/* Enable values: ENABLE sets every bit, so (CAN_ENABLE & bit) selects that bit. */
#define CAN_ENABLE                  (0xFFFFU)
#define CAN_DISABLE                 (0x0000U)

#define CAN_NOUSE                   (0U)
#define CAN_USE                     (1U)
#define CAN_USE_RX_MODE             (2U)
#define CAN_USE_TX_MODE             (3U)

/* Global configuration register, low word */
#define CAN_TX_PRIORITY_ID_FIRST    (0x0000U)
#define CAN_TX_PRIORITY_BUF_IDX_FIRST (0x0001U)
#define CAN_GCFGL_DCE               (0x0002U)
#define CAN_GCFGL_DRE               (0x0004U)
#define CAN_GCFGL_MME               (0x0008U)
#define CAN_CLOCK_PCLOCK_2          (0x0000U)
#define CAN_CLOCK_MAIN_CLOCK        (0x0010U)
#define CAN_TS_CLOCK_PCLOCK_2       (0x0000U)
#define CAN_TS_CLOCK_CAN0_BT_CLOCK  (0x0020U)
#define CAN_TS_CLOCK_CAN1_BT_CLOCK  (0x0040U)
#define CAN_TS_CLOCK_CAN2_BT_CLOCK  (0x0060U)
#define CAN_TS_CLOCK_CAN3_BT_CLOCK  (0x0080U)
#define CAN_TS_CLOCK_CAN4_BT_CLOCK  (0x00A0U)
#define CAN_TS_CLOCK_CAN5_BT_CLOCK  (0x00C0U)
#define CAN_TS_CLOCK_CAN6_BT_CLOCK  (0x00E0U)
#define CAN_TS_NO_DIV               (0x0000U)
#define CAN_TS_2_DIV                (0x0100U)
#define CAN_TS_4_DIV                (0x0200U)
#define CAN_TS_8_DIV                (0x0300U)
#define CAN_TS_16_DIV               (0x0400U)
#define CAN_TS_32_DIV               (0x0500U)
#define CAN_TS_64_DIV               (0x0600U)
#define CAN_TS_128_DIV              (0x0700U)
#define CAN_TS_256_DIV              (0x0800U)
#define CAN_TS_512_DIV              (0x0900U)
#define CAN_TS_1024_DIV             (0x0A00U)
#define CAN_TS_2048_DIV             (0x0B00U)
#define CAN_TS_4096_DIV             (0x0C00U)
#define CAN_TS_8192_DIV             (0x0D00U)
#define CAN_TS_16384_DIV            (0x0E00U)
#define CAN_TS_32768_DIV            (0x0F00U)

/* Global control register: interrupt enables */
#define CAN_GCTRL_DEIE              (0x0100U)
#define CAN_GCTRL_MEIE              (0x0200U)

/* Channel function: error interrupt enables (low word) and modes (high word) */
#define CAN_CFG_FUNCL(beie, ewie, epie, boeie, borie, olie, blie, alie) \
    ((uint16_t)(((beie) & 0x0100U) | ((ewie) & 0x0200U) | ((epie) & 0x0400U) | ((boeie) & 0x0800U) | \
                ((borie) & 0x1000U) | ((olie) & 0x2000U) | ((blie) & 0x4000U) | ((alie) & 0x8000U)))
#define CAN_CFG_FUNCH(taie, bom, errd) \
    ((uint16_t)(((taie) & 0x0001U) | (bom) | (errd)))
#define CAN_BOFF_RECOVERY_ISO11898      (0x0000U)
#define CAN_BOFF_RECOVERY_START_ENTRY   (0x0002U)
#define CAN_BOFF_RECOVERY_END_ENTRY     (0x0004U)
#define CAN_BOFF_RECOVERY_MANUAL_ENTRY  (0x0006U)
#define CAN_ERRDISP_FIRST_ERR_ONLY      (0x0000U)
#define CAN_ERRDISP_ALL_ERR             (0x0008U)

/* Channel bit timing: prescaler - 1 in the low word, segments in the high word */
#define CAN_CFG_BAUDRATEL(brp)      ((uint16_t)(brp))
#define CAN_CFG_BAUDRATEH(tseg1, tseg2, sjw) ((uint16_t)((tseg1) | ((tseg2) << 4) | ((sjw) << 8)))
#define CAN_TSEG1_4TQ               (3U)
#define CAN_TSEG1_5TQ               (4U)
#define CAN_TSEG1_6TQ               (5U)
#define CAN_TSEG1_7TQ               (6U)
#define CAN_TSEG1_8TQ               (7U)
#define CAN_TSEG1_9TQ               (8U)
#define CAN_TSEG1_10TQ              (9U)
#define CAN_TSEG1_11TQ              (10U)
#define CAN_TSEG1_12TQ              (11U)
#define CAN_TSEG1_13TQ              (12U)
#define CAN_TSEG1_14TQ              (13U)
#define CAN_TSEG1_15TQ              (14U)
#define CAN_TSEG1_16TQ              (15U)
#define CAN_TSEG2_2TQ               (1U)
#define CAN_TSEG2_3TQ               (2U)
#define CAN_TSEG2_4TQ               (3U)
#define CAN_TSEG2_5TQ               (4U)
#define CAN_TSEG2_6TQ               (5U)
#define CAN_TSEG2_7TQ               (6U)
#define CAN_TSEG2_8TQ               (7U)
#define CAN_SJW_1TQ                 (0U)
#define CAN_SJW_2TQ                 (1U)
#define CAN_SJW_3TQ                 (2U)
#define CAN_SJW_4TQ                 (3U)

/* FIFO depth, interrupt mode and threshold codes */
#define CAN_FIFO_DEPTH_0            (0U)
#define CAN_FIFO_DEPTH_4            (1U)
#define CAN_FIFO_DEPTH_8            (2U)
#define CAN_FIFO_DEPTH_16           (3U)
#define CAN_FIFO_DEPTH_32           (4U)
#define CAN_FIFO_DEPTH_48           (5U)
#define CAN_FIFO_DEPTH_64           (6U)
#define CAN_FIFO_DEPTH_128          (7U)
#define CAN_FIFO_INT_THRESHOLD      (0U)
#define CAN_FIFO_INT_EACH_MSG       (1U)
#define CAN_FIFO_THRESHOLD_1_8      (0U)
#define CAN_FIFO_THRESHOLD_2_8      (1U)
#define CAN_FIFO_THRESHOLD_3_8      (2U)
#define CAN_FIFO_THRESHOLD_4_8      (3U)
#define CAN_FIFO_THRESHOLD_5_8      (4U)
#define CAN_FIFO_THRESHOLD_6_8      (5U)
#define CAN_FIFO_THRESHOLD_7_8      (6U)
#define CAN_FIFO_THRESHOLD_FULL     (7U)

/* Receive FIFO control: enable, interrupt enable, depth, interrupt mode, threshold */
#define CAN_CFG_RXFIFO(depth, ie, im, th) \
    ((uint16_t)(0x0001U | ((ie) & 0x0002U) | ((depth) << 8) | ((im) << 12) | ((th) << 13)))

/* Common FIFO control, low word */
#define CAN_CFG_TRFIFO_RXL(depth, ie, im, th) \
    ((uint16_t)(0x0001U | ((ie) & 0x0002U) | ((depth) << 8) | ((im) << 12) | ((th) << 13)))
#define CAN_CFG_TRFIFO_TXL(depth, ie, im) \
    ((uint16_t)(0x0001U | ((ie) & 0x0004U) | ((depth) << 8) | ((im) << 12)))
/* Common FIFO control, high word: mode, interval clock, linked buffer, interval count */
#define CAN_CFG_TRFIFO_RXH          (0x0000U)
#define CAN_CFG_TRFIFO_TXH(txbuf, itclk, itnum) \
    ((uint16_t)(0x0001U | (itclk) | (txbuf) | ((uint16_t)(itnum) << 8)))
#define CAN_IT_PCLOCK_2             (0x0000U)
#define CAN_IT_CAN_BIT_CLK          (0x0004U)
#define CAN_IT_PCLOCK_2_10_DIV      (0x0008U)
#define CAN_TX_BUFFER_0             (0x0000U)
#define CAN_TX_BUFFER_1             (0x0010U)
#define CAN_TX_BUFFER_2             (0x0020U)
#define CAN_TX_BUFFER_3             (0x0030U)

void R_CAN_Init(void);

#endif
